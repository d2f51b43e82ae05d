Imports System.Xml
Imports System.IO

Public Class FileXmlDocument
    ''' <summary>
    ''' Keys are lower-cased by AddFile, so names differing only by case share an entry.
    ''' </summary>
    Private d As IDictionary(Of String, String)
    Public Sub New()
        d = New SortedDictionary(Of String, String)
    End Sub
    Public Sub New(ByVal vVersion As Long)
        Me.New()
        Version = vVersion
    End Sub

    Public Sub New(ByVal s As Stream)
        Me.New()
        Load(s)
    End Sub

    Public Sub New(ByVal s As String)
        Me.new
        Load(s)
    End Sub

    ''' <summary>
    ''' Existing entries are kept, so loading merges into the map and a repeated name replaces the
    ''' earlier content.
    ''' </summary>
    Public Sub Load(ByVal s As Stream)
        Dim r As New XmlTextReader(s)
        r.DtdProcessing = DtdProcessing.Ignore
        r.XmlResolver = Nothing
        Dim content As String
        Dim FileName As String
        If Not r.ReadToFollowing("FILES") Then Return
        ' A missing, empty or non-numeric Version falls back to -1.
        m_ver = GetAttribute(r, "Version", -1)
        Try
            ' A missing Time returns "", whose conversion to DateTime? throws, leaving the
            ' timestamp Nothing.
            m_tstamp = GetAttribute(r, "Time", "")
        catch ex As Exception
            m_tstamp = Nothing
        End Try
        If r.IsEmptyElement Then Return
        r.ReadStartElement("FILES")
        While r.IsStartElement("FILE")
            Try
                FileName = r.GetAttribute("Name")
            catch ex As Exception
                FileName = Nothing
            End Try
            ' Skip moves past a self-closing FILE so the While test sees the next sibling.
            If r.IsEmptyElement Then
                content = String.Empty
                r.Skip
            else
                r.ReadStartElement("FILE")
                content = r.ReadString
                r.ReadEndElement
            End If
            ' A FILE without a Name passes Nothing here, and the ArgumentException ends the load
            ' part way through.
            AddFile(FileName, content)
        End While
    End Sub

    Public Sub Load(ByVal s As String)
        Load(New StringStream(s))
    End Sub

    Public Sub Clear()
        d.Clear
    End Sub

    ''' <summary>
    ''' Adding "A.txt" and then "a.txt" leaves one entry, key "a.txt", holding the second data.
    ''' </summary>
    Public Sub AddFile(ByVal name As String, ByVal data As String)
        If String.IsNullOrEmpty(name) Then Throw New ArgumentException("name must have a value", "name")
        name = name.ToLower
        If d.ContainsKey(name) Then
            d(name) = data
        else
            d.Add(name, data)
        End If
    End Sub

    Private m_ver As Long = -1
    Public Property Version() As Long
        Get
            Return m_ver
        end get

        Set(ByVal Value As Long)
            ' Setting Version also stamps the current local time.
            m_ver = Value
            m_tstamp = Now()
        End Set
    End Property

    Private m_tstamp As DateTime? = Nothing
    Public ReadOnly Property Time() As DateTime?
        Get
            Return m_tstamp
        End Get
    End Property

    Public Sub AddFile(ByVal pathname As String)
        AddFile(Path.GetFileName(pathname), ReadFullFile(pathname))
    End Sub

    ''' <summary>
    ''' Returns String.Empty when opening or reading fails; errors from Close, including on a reader
    ''' that was never created, are swallowed.
    ''' </summary>
    Public Shared Function ReadFullFile(ByVal pathname As String) As String
        Dim s As StreamReader = nothing
        Try
            s = New StreamReader(pathname)
            Return s.ReadToEnd
        Catch ex As Exception
            'do nothing
        Finally
            Try
                s.Close()
            Catch ex As Exception
                'do nothing
            End Try
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' Errors from opening or writing reach the caller; only errors from Close are swallowed.
    ''' </summary>
    Public Shared Sub WriteFullFile(ByVal pathname As String, ByVal content As String)
        Dim s As StreamWriter = nothing
        Try
            s = New StreamWriter(pathname, false)
            s.Write(content)
        Finally
            Try
                s.Close()
            Catch ex As Exception
                'do nothing
            End Try
        End Try
    End Sub
    Dim m_out As String = Nothing
    Private WithEvents m_sstr As StringStream = Nothing
    ''' <summary>
    ''' The text arrives through m_sstr_Save, which stores its argument in m_out; without a Save
    ''' event the result is String.Empty.
    ''' </summary>
    Public Function ToDocument() As String
        m_out = String.Empty
        m_sstr = New StringStream
        WriteDocumentToStream(m_sstr)
        ToDocument = m_out
        Try
            m_sstr.Dispose
        Catch ex As Exception
            'ignore
        End Try
        m_sstr = Nothing
        m_out = Nothing
    End Function
    Private Sub m_sstr_Save(ByVal s As String) Handles m_sstr.Save
        m_out = s
    End Sub

    ''' <summary>
    ''' Closes the passed stream too, so callers cannot reuse it; Version and Time are written only
    ''' when non-negative or set, matching the defaults Load falls back to.
    ''' </summary>
    Public Sub WriteDocumentToStream(ByVal s As Stream)
        Dim w As New XmlTextWriter(s, Nothing)
        w.WriteStartDocument()
        w.WriteStartElement("FILES")
        If m_ver >= 0 Then w.WriteAttributeString("Version", m_ver.ToString)
        If m_tstamp.HasValue Then w.WriteAttributeString("Time", m_tstamp)
        Dim kvp As KeyValuePair(Of String, String)
        For Each kvp In d
            w.WriteStartElement("FILE")
            w.WriteAttributeString("Name", kvp.Key)
            ' Empty content leaves a self-closing FILE, which Load reads back as String.Empty.
            If Not String.IsNullOrEmpty(kvp.Value) Then w.WriteString(kvp.Value)
            w.WriteEndElement()
        Next
        w.WriteEndElement()
        w.WriteEndDocument()
        w.Close
        s.Close
    End Sub

    Public Sub WriteToDirectory(ByVal path As String)
        Dim kvp As KeyvaluePair(Of String, String)
        For Each kvp In d
            Dim target As String = System.IO.Path.Combine(path, kvp.key)
            If IsInsideFolder(path, target) Then WriteFullFile(target, kvp.value)
        Next
    End Sub

    Private Shared Function IsInsideFolder(ByVal baseDir As String, ByVal target As String) As Boolean
        Try
            Dim root As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(baseDir), ".", baseDir))
            ' The trailing separator stops C:\out2\a.txt from matching a base of C:\out by prefix
            ' alone; an empty base means the current folder, and any path error counts as outside,
            ' so WriteToDirectory skips that entry.
            If Not root.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString) Then root &= System.IO.Path.DirectorySeparatorChar
            Return System.IO.Path.GetFullPath(target).StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Delegate Sub FileAction(ByVal name As String, ByVal data As String)
    Public Sub ForEachFile(ByVal act As FileAction)
        Dim kvp As KeyvaluePair(Of String, String)
        For Each kvp In d
            act(kvp.key, kvp.value)
        Next
    End Sub

    Public Shared Function GetAttribute(ByVal r As XmlReader, ByVal name As String, ByVal [Default] As String) As String
        Dim ret As String = String.Empty
        Try
            ret = r.GetAttribute(name)
        catch ex As Exception
            'N/A
        End Try
        If String.IsNullOrEmpty(ret) Then Return [Default]
        Return ret
    End Function
    Public Shared Function GetAttribute(ByVal r As XmlReader, ByVal name As String, ByVal [Default] As Long) As Long
        Try
            Return CLng(GetAttribute(r, name, [Default].ToString))
        Catch ex As Exception
            'ignore

        End Try
        Return [Default]
    End Function
End Class
