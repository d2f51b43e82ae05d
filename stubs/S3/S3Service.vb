' Stand-in for the maker's cloud object store client (S3.S3Service, S3.ListEntry). There is no cloud
' here: every object is a file under one local folder, the store root, named by the environment
' variable S3_ROOT (default: "S3Store" in the user's local application data), as
' <root>\<bucket>\<key>, each "/" of the key a subfolder. Programs on one machine that use the same
' root share the objects. The keys that the sign-in service (Credentials) hands out are kept but not
' checked: there are no requests to sign.
Imports System.IO
Imports System.Text

Public Class S3Service
    Public Property AccessKeyID As String
    Public Property SecretAccessKey As String
    ''' <summary>Listed names that hold the delimiter after the prefix are grouped into one entry
    ''' that ends at the delimiter. Empty: nothing is grouped.</summary>
    Public Property DefaultDelimiter As String = "/"

    Friend Shared Function StoreRoot() As String
        Dim root As String = Environment.GetEnvironmentVariable("S3_ROOT")
        If String.IsNullOrEmpty(root) Then
            root = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "S3Store")
        End If
        Return root
    End Function

    Private Shared Function ObjectPath(ByVal bucketName As String, ByVal key As String) As String
        Return Path.Combine(StoreRoot(), bucketName, key.Replace("/"c, Path.DirectorySeparatorChar))
    End Function

    ''' <summary>Calls action once for each key of the bucket that starts with prefix, in key
    ''' order; ListEntry.Name is the key after the prefix. A missing bucket lists nothing.</summary>
    Public Sub ForEachObject(ByVal bucketName As String, ByVal prefix As String, ByVal action As Action(Of ListEntry))
        Dim bucket As String = Path.Combine(StoreRoot(), bucketName)
        If Not Directory.Exists(bucket) Then Return
        If prefix Is Nothing Then prefix = String.Empty
        Dim keys As New List(Of String)
        For Each f As String In Directory.GetFiles(bucket, "*", SearchOption.AllDirectories)
            Dim key As String = f.Substring(bucket.Length + 1).Replace(Path.DirectorySeparatorChar, "/"c)
            If key.StartsWith(prefix, StringComparison.Ordinal) Then keys.Add(key)
        Next
        keys.Sort(StringComparer.Ordinal)
        Dim last As String = Nothing
        For Each key As String In keys
            Dim name As String = key.Substring(prefix.Length)
            If Not String.IsNullOrEmpty(DefaultDelimiter) Then
                Dim i As Integer = name.IndexOf(DefaultDelimiter, StringComparison.Ordinal)
                If i >= 0 Then name = name.Substring(0, i + DefaultDelimiter.Length)
            End If
            If name <> last Then action(New ListEntry(name))
            last = name
        Next
    End Sub

    Public Sub AddObjectString(ByVal data As String, ByVal bucketName As String, ByVal key As String)
        Dim p As String = ObjectPath(bucketName, key)
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        File.WriteAllText(p, data, New UTF8Encoding(False))
    End Sub

    ''' <summary>A missing key throws FileNotFoundException.</summary>
    Public Function GetObjectString(ByVal bucketName As String, ByVal key As String) As String
        Return File.ReadAllText(ObjectPath(bucketName, key), Encoding.UTF8)
    End Function

    ''' <summary>Deleting a missing key is no error, as in the cloud store.</summary>
    Public Sub DeleteObject(ByVal bucketName As String, ByVal key As String)
        Dim p As String = ObjectPath(bucketName, key)
        If File.Exists(p) Then File.Delete(p)
    End Sub
End Class

''' <summary>One listed key, or one group of keys up to the delimiter.</summary>
Public Class ListEntry
    Private ReadOnly m_name As String

    Public Sub New(ByVal name As String)
        m_name = name
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return m_name
        End Get
    End Property
End Class
