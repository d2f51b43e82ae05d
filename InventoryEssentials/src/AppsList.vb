' Keeps a keyed registry of external applications that can be launched as child processes, and
' round-trips it through XML. Each AppInfo holds launch settings (path, arguments, window mode,
' window name, tab label) and status values set from outside. AppsList stores AppInfo objects in a
' synchronized Hashtable keyed by Guid, filled either with seven defaults built from resources or
' from XML. Serialization writes one AppInfo element per entry, and reading adds each parsed entry
' to the same table. LogError appends timestamped lines to a text file beside the executable.
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Xml.Schema

Public Class AppsList
    Implements IXmlSerializable

    Partial Public Class AppInfo
        Implements IXmlSerializable

        Private m_name As String
        Private m_id As Guid
        Private m_isreg As Boolean = False
        Private m_isactive As Boolean = False
        ''' <summary>
        ''' Starting value until UpdateRegInfo supplies a real count.
        ''' </summary>
        Private m_days As Integer = 20
        Private m_path As String
        ''' <summary>
        ''' Zero is treated as "no version" and is left out of the XML.
        ''' </summary>
        Private m_ver As Byte = 0
        Private m_params As String
        Private m_type As AppType
        Private m_window As String
        Private m_tablabel As String

        Public Enum AppType
            MainWindow = 0
            FindWindow = 1
        End Enum

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Only FindWindow mode passes the stored window name to ChildProcess; every other type
        ''' uses the overload without it, so m_window has no effect there.
        ''' </summary>
        Public Function LoadApp(ByVal c As Control) As ChildProcess
            Select Case m_type
                Case AppType.FindWindow
                    Return New ChildProcess(m_path, m_params, m_window, m_type, c)
                Case Else '.MainWindow:
                    Return New ChildProcess(m_path, m_params, m_type, c)
            End Select
        End Function

        Public ReadOnly Property ID() As Guid
            Get
                Return m_id
            End Get
        End Property
        Public ReadOnly Property Name() As String
            Get
                Return m_name
            End Get
        End Property
        Public Property Version() As Byte
            Get
                Return m_ver
            End Get
            Set(ByVal value As Byte)
                m_ver = value
            End Set
        End Property
        Public ReadOnly Property TabLabel() As String
            Get
                Return m_tablabel
            End Get
        End Property

        Public Property path() As String
            Get
                Return m_path
            End Get
            Set(ByVal temp As String)
                m_path = temp
            End Set
        End Property
        Public Property Type() As AppType
            Get
                Return m_type
            End Get
            Set(ByVal temp As AppType)
                m_type = temp
            End Set
        End Property
        Public Property Params() As String
            Get
                Return m_params
            End Get
            Set(ByVal temp As String)
                m_params = temp
            End Set
        End Property
        Public Property Window() As String
            Get
                Return m_window
            End Get
            Set(ByVal temp As String)
                m_window = temp
            End Set
        End Property
        Public ReadOnly Property IsInstalled() As Boolean
            Get
                ' Checked on each read, so it follows the file system. File.Exists returns False
                ' for a null or empty path or one that cannot be accessed.
                Return IO.File.Exists(m_path)
            End Get
        End Property
        Public ReadOnly Property IsRegistered() As Boolean
            Get
                Return m_isreg
            End Get
        End Property
        Public ReadOnly Property IsActive() As Boolean
            Get
                Return m_isactive
            End Get
        End Property
        Public ReadOnly Property Days() As Integer
            Get
                Return m_days
            End Get
        End Property
        ''' <summary>
        ''' WriteXml does not write these three values, so they exist only in memory.
        ''' </summary>
        Public Sub UpdateRegInfo(ByVal visreg As Boolean, ByVal visact As Boolean, ByVal vdays As Integer)
            m_isreg = visreg
            m_isactive = visact
            m_days = vdays
        End Sub
        Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
            Return Nothing
        End Function
        Public Sub GetCurrentStatus()

        End Sub
        ''' <summary>
        ''' Attributes must come before the text node, because an XmlWriter cannot add attributes
        ''' once content is written. Defaults are left out: version 0, MainWindow type and empty
        ''' strings. For example, version 3 with FindWindow and window "Main" gives version="3"
        ''' type="FindWindow" win="Main", with the path as the element text.
        ''' </summary>
        Public Sub WriteXml(ByVal writer As XmlWriter) Implements IXmlSerializable.WriteXml
            writer.WriteAttributeString("name", m_name)
            writer.WriteAttributeString("id", m_id.ToString)
            If m_ver <> 0 Then writer.WriteAttributeString("version", m_ver.ToString)
            If Not String.IsNullOrEmpty(m_params) Then writer.WriteAttributeString("params", m_params)
            If m_type <> AppType.MainWindow Then writer.WriteAttributeString("type", m_type.ToString)
            If Not String.IsNullOrEmpty(m_window) Then writer.WriteAttributeString("win", m_window)
            If Not String.IsNullOrEmpty(m_tablabel) Then writer.WriteAttributeString("tab", m_tablabel)
            If Not String.IsNullOrEmpty(m_path) Then writer.WriteString(m_path)
        End Sub
    End Class

    ''' <summary>
    ''' Keyed by AppInfo.ID. Add throws on a duplicate Guid, so ids must be unique.
    ''' </summary>
    Private table As Hashtable
    Public Sub New()
        ' The Synchronized wrapper locks individual Add and lookup calls. XmlSerializer uses this
        ' parameterless constructor, so a deserialized list starts empty.
        table = Hashtable.Synchronized(New Hashtable)
    End Sub
    Public Sub New(ByVal AppDir As String)
        MyClass.New()
        ' Each default path is joined to AppDir. Path.Combine("Apps", "tool.exe") gives
        ' "Apps\tool.exe", but a rooted resource path replaces AppDir entirely.
        Dim c As New AppInfo(My.Resources.CMVName, My.Resources.CMVID, My.Resources.DefaultCMVParams, IO.Path.Combine(AppDir, My.Resources.DefaultCMVPath), My.Resources.DefaultCMVVersion, My.Resources.DefaultCMVType, My.Resources.DefaultCMVWindow, My.Resources.CMVLab)
        table.Add(c.ID, c)
        c = New AppInfo(My.Resources.ICName, My.Resources.ICID, My.Resources.DefaultICParams, IO.Path.Combine(AppDir, My.Resources.DefaultICPath), My.Resources.DefaultICVersion, My.Resources.DefaultICType, My.Resources.DefaultICWindow, My.Resources.ICLab)
        table.Add(c.ID, c)
        c = New AppInfo(My.Resources.IVName, My.Resources.IVID, My.Resources.DefaultIVParams, IO.Path.Combine(AppDir, My.Resources.DefaultIVPath), My.Resources.DefaultIVVersion, My.Resources.DefaultIVType, My.Resources.DefaultIVWindow, My.Resources.IVLab)
        table.Add(c.ID, c)
        c = New AppInfo(My.Resources.POVName, My.Resources.POVID, My.Resources.DefaultPOVParams, IO.Path.Combine(AppDir, My.Resources.DefaultPOVPath), My.Resources.DefaultPOVVersion, My.Resources.DefaultPOVType, My.Resources.DefaultPOVWindow, My.Resources.POVLab)
        table.Add(c.ID, c)
        c = New AppInfo(My.Resources.SOVName, My.Resources.SOVID, My.Resources.DefaultSOVParams, IO.Path.Combine(AppDir, My.Resources.DefaultSOVPath), My.Resources.DefaultSOVVersion, My.Resources.DefaultSOVType, My.Resources.DefaultSOVWindow, My.Resources.SOVLab)
        table.Add(c.ID, c)
        c = New AppInfo(My.Resources.SRVName, My.Resources.SRVID, My.Resources.DefaultSRVParams, IO.Path.Combine(AppDir, My.Resources.DefaultSRVPath), My.Resources.DefaultSRVVersion, My.Resources.DefaultSRVType, My.Resources.DefaultSRVWindow, My.Resources.SRVLab)
        table.Add(c.ID, c)
        c = New AppInfo(My.Resources.VLUName, My.Resources.VLUID, My.Resources.DefaultVLUParams, IO.Path.Combine(AppDir, My.Resources.DefaultVLUPath), My.Resources.DefaultVLUVersion, My.Resources.DefaultVLUType, My.Resources.DefaultVLUWindow, My.Resources.VLULab)
        table.Add(c.ID, c)
    End Sub

    ''' <summary>
    ''' Hashtable returns Nothing for an absent key. The Catch also turns any lookup or cast failure
    ''' into Nothing, so callers must test for Nothing.
    ''' </summary>
    Default Public ReadOnly Property App(ByVal id As Guid) As AppInfo
        Get
            Try
                Return table(id)
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema
        Return Nothing
    End Function

    ''' <summary>
    ''' Entries are added to whatever the table already holds. Reading into a list built with the
    ''' AppDir constructor throws if an id matches a default. Nothing is consumed unless the reader
    ''' is on an AppsList element.
    ''' </summary>
    Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements IXmlSerializable.ReadXml
        If reader.IsStartElement("AppsList") Then
            ' An empty <AppsList/> has no end tag, so a single Read moves past it. ReadEndElement
            ' here would fail.
            If reader.IsEmptyElement Then
                reader.Read()
            Else
                reader.ReadStartElement("AppsList")
                ' The loop ends only if each AppInfo.ReadXml moves the reader past its own
                ' element. Otherwise IsStartElement stays True on the same node.
                While reader.IsStartElement("AppInfo")
                    Dim a As AppInfo = New AppInfo
                    a.ReadXml(reader)
                    table.Add(a.ID, a)
                End While
                reader.ReadEndElement()
            End If
        End If
    End Sub

    Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements IXmlSerializable.WriteXml
        ' The Count attribute is informational. ReadXml ignores it and rebuilds the table from the
        ' AppInfo children.
        writer.WriteAttributeString("Count", table.Count)
        Dim a As AppInfo
        ' Hashtable order is unspecified, so the elements may not appear in insertion order.
        For Each a In table.Values
            writer.WriteStartElement("AppInfo")
            a.WriteXml(writer)
            writer.WriteEndElement()
        Next
    End Sub

    Friend Shared Sub LogError(ByVal ex As Exception, ByVal func As String)
        ' The log file is created on first use and appended to after that. The timestamp uses the
        ' current culture's date format.
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\AggErrorLog.txt", Now.ToString & " " & func & " error: " & ex.Message & vbNewLine, True)
    End Sub
    ''' <summary>
    ''' Same file as the exception overload, but the caller supplies the message text directly.
    ''' </summary>
    Friend Shared Sub LogError(ByVal mess As String, ByVal func As String)
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\AggErrorLog.txt", Now.ToString & " " & func & ": " & mess & vbNewLine, True)
    End Sub

End Class
