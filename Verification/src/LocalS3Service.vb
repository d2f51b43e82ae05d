' Gives the program a folder-like view of the objects under one user's prefix in an S3 bucket.
' Init loads credentials through a Credentials object, whose events this class answers from
' application settings, and then, if the user changed or the tree is empty, rebuilds an in-memory
' tree of Node objects keyed by full path. ListDirectories, ListFiles and FileExists answer from
' that tree alone, while AddFile and DeleteFile call the bucket first and then update the tree so
' the two stay in step.
Option Strict On
Option Explicit On

Imports S3
Imports System.IO
Imports System.ComponentModel

Public Class LocalS3Service
    Inherits S3Service


    ''' <summary>
    ''' A path in the tree. A node counts as a directory only while it has children, so a folder
    ''' that becomes empty counts as a file.
    ''' </summary>
    Private Class Node
        Private m_pn As String
        Private m_p As String
        Private m_n As String
        Private m_isobject As Boolean
        Private m_subitems As New SortedDictionary(Of String, Node)

        Public Sub New(ByVal vpathname As String)
            Me.m_pn = vpathname
            ' For "u/docs/a.txt", Path is "u/docs" and Name is "a.txt"; backslashes from
            ' GetDirectoryName are turned back into "/" so Path matches the dictionary keys.
            Me.m_p = IO.Path.GetDirectoryName(vpathname).Replace("\"c, "/"c)
            Me.m_n = IO.Path.GetFileName(vpathname)
        End Sub

        Public ReadOnly Property PathName() As String
            Get
                Return Me.m_pn
            End Get
        End Property

        Public ReadOnly Property Path() As String
            Get
                Return Me.m_p
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return Me.m_n
            End Get
        End Property

        Public ReadOnly Property IsDirectory() As Boolean
            Get
                Return Me.m_subitems.Count() > 0
            End Get
        End Property

        Sub Add(ByVal n As Node)
            Me.m_subitems.Add(n.Name, n)
        End Sub

        Public ReadOnly Property SubItems() As System.Collections.Generic.IEnumerable(Of Node)
            Get
                Return Me.m_subitems.Values
            End Get
        End Property

        Sub Remove(ByVal n As Node)
            Me.m_subitems.Remove(n.Name)
        End Sub
    End Class

    ''' <summary>
    ''' Field initializer, so the bucket name is read once, when the instance is constructed.
    ''' </summary>
    Private m_bucket As String = Globals.base.S3BucketName

    Private WithEvents m_cred As Credentials
    Private WithEvents m_sstream As StringStream
    Private m_user As String
    Private m_nodes As Dictionary(Of String, Node)
    Private m_loadresult As TryLoadingStatus

    Public ReadOnly Property Root() As String
        Get
            Return Me.m_user
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Init()
    End Sub

    ''' <summary>
    ''' The TryLoad call raises the GetFileStream and PromptUserPwd events handled below, so the
    ''' handlers run before the credentials are used. After the tree step, the credential object and
    ''' any write stream are released.
    ''' </summary>
    Public Sub Init()
        Me.m_cred = New Credentials
        Me.m_loadresult = Me.m_cred.TryLoad

        If Me.IsValid = True Then
            Me.AccessKeyID = Me.m_cred.AccessKeyID
            Me.SecretAccessKey = Me.m_cred.SecretAccessKey
            Me.DefaultDelimiter = ";"
        End If

        ' The tree is rebuilt when the user changes or the tree is empty. VB string comparison
        ' treats Nothing as equal to "".
        If Me.m_user <> Me.m_cred.User OrElse Me.m_nodes Is Nothing OrElse Me.m_nodes.Count = 0 Then
            Me.m_user = Me.m_cred.User
            Me.ReloadFileSystem()
        End If


        Me.m_cred = Nothing
        If Not Me.m_sstream Is Nothing Then
            Me.m_sstream.Dispose()
            Me.m_sstream = Nothing
        End If
    End Sub

    Public Sub ReloadFileSystem()
        ' The tree is replaced before anything is listed, so invalid credentials, a missing user
        ' or a listing error leave an empty or partial tree.
        Me.m_nodes = New Dictionary(Of String, Node)
        If Me.IsValid = True Then
            Try
                If String.IsNullOrEmpty(Me.m_user) = False Then
                    Me.ForEachObject(Me.m_bucket, Me.m_user & "/", AddressOf AddNode)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub


    Private Sub AddNode(ByVal LE As ListEntry)
        Me.AddNode(PathCombine(Me.m_user, LE.Name))
    End Sub

    ''' <summary>
    ''' Adds a path and, by recursion, each missing ancestor: "u/docs/a.txt" adds "u/docs", then
    ''' "u", whose Path is empty, so the recursion stops there. An existing path is returned as is,
    ''' so no child is added twice.
    ''' </summary>
    Private Function AddNode(ByVal name As String) As Node
        If name.Length <= 0 Then Return Nothing

        If Me.m_nodes.ContainsKey(name) = True Then
            Return Me.m_nodes(name)
        End If

        Dim n As New Node(name)
        Dim parent As Node = Me.AddNode(n.Path)

        If Not parent Is Nothing Then parent.Add(n)
        Me.m_nodes.Add(name, n)

        Return n
    End Function

    ''' <summary>
    ''' After removing a node, any parent left without children is removed too, up to the top node;
    ''' when the top node goes, the next Init rebuilds the tree.
    ''' </summary>
    Private Sub RemoveNode(ByVal n As Node)
        If n.Path.Length > 0 Then
            Dim parent As Node = Me.m_nodes(n.Path)
            parent.Remove(n)
            If Not parent.IsDirectory Then
                Me.RemoveNode(parent)
            End If
        End If
        Me.m_nodes.Remove(n.PathName)
    End Sub

    ''' <summary>
    ''' Avoids a doubled slash: ("u/", "a") and ("u", "a") both give "u/a".
    ''' </summary>
    Public Shared Function PathCombine(ByVal p1 As String, ByVal p2 As String) As String
        If p1.EndsWith("/") Then
            Return p1 & p2
        End If
        Return p1 & "/" & p2
    End Function

    ''' <summary>
    ''' Credentials are read from the S3Creds setting; on write, a fresh StringStream is kept so its
    ''' Save event can store the text back into settings.
    ''' </summary>
    Private Sub m_cred_GetFileStream(ByVal sender As Object, ByVal e As S3.GetFileStreamEventArgs) Handles m_cred.GetFileStream
        If e.IsRead Then
            e.FileStream = New StringStream(My.Settings.S3Creds)
        Else
            Me.m_sstream = New StringStream
            e.FileStream = Me.m_sstream
        End If
        e.Handled = True
    End Sub

    Private Sub m_cred_PromptUserPwd(ByVal sender As Object, ByVal e As S3.PromptUserPwdEventArgs) Handles m_cred.PromptUserPwd
        e.User = Globals.base.Item(My.Settings.S3CopyN)
        e.Pwd = My.Settings.S3Password
        e.Store = True
        e.Handled = True
    End Sub

    Private Sub m_sstream_Save(ByVal s As String) Handles m_sstream.Save
        My.Settings.S3Creds = s
        My.Settings.Save()
    End Sub

    Public ReadOnly Property LoadResult() As TryLoadingStatus
        Get
            Return Me.m_loadresult
        End Get
    End Property

    Public ReadOnly Property IsValid() As Boolean
        Get
            ' A load status whose numeric value is below 1 counts as valid.
            Return CInt(Me.m_loadresult) < 1
        End Get
    End Property

    Public Function ListDirectories(ByVal path As String) As List(Of String)
        Dim list As New List(Of String)
        If Me.m_nodes.ContainsKey(path) Then
            For Each n As Node In Me.m_nodes(path).SubItems
                If n.IsDirectory Then list.Add(n.Name)
            Next
        End If
        Return list
    End Function

    Public Function ListFiles(ByVal path As String) As List(Of String)
        Dim list As New List(Of String)
        If Me.m_nodes.ContainsKey(path) Then
            For Each n As Node In Me.m_nodes(path).SubItems
                If Not n.IsDirectory Then list.Add(n.Name)
            Next
        End If
        Return list
    End Function

    Public Function FileExists(ByVal pathname As String) As Boolean
        Return Me.m_nodes.ContainsKey(pathname)
    End Function

    ''' <summary>
    ''' The tree is updated only after the upload returns, so a failed upload leaves the tree
    ''' unchanged.
    ''' </summary>
    Public Sub AddFile(ByVal pathname As String, ByVal data As String)
        Me.AddObjectString(data, Me.m_bucket, pathname)
        Me.AddNode(pathname)
    End Sub

    ''' <summary>
    ''' Returns an empty string both for a path not in the tree and for a failed download.
    ''' </summary>
    Public Function ReadFile(ByVal pathname As String) As String
        If Me.FileExists(pathname) Then
            Try
                Return Me.GetObjectString(Me.m_bucket, pathname)
            Catch ex As Exception
            End Try
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' The object is deleted from the bucket before the tree node is removed. The result is False
    ''' when the path is unknown or either step throws.
    ''' </summary>
    Public Function DeleteFile(ByVal [file] As String) As Boolean
        If Me.m_nodes.ContainsKey([file]) Then
            Try
                Me.DeleteObject(Me.m_bucket, [file])
                Me.RemoveNode(Me.m_nodes([file]))
                Return True
            Catch ex As Exception
            End Try
        End If

        Return False
    End Function

    Public ReadOnly Property Bucket() As String
        Get
            Return Me.m_bucket
        End Get
    End Property
End Class
