' Stand-in for the maker's shared settings class (IxrorelIPC.CommonSettings, also named
' BausIPC.CommonSettings). The value is kept as an XML file named <name>.xml in the folder given,
' written and read by XmlSerializer (T is IXmlSerializable in every caller). Where the folder does
' not exist on this system (Mono has no common program files folder), the user's local application
' data folder is used; the environment variable COMMON_SETTINGS_DIR, when set, names the folder
' instead.
Imports System.IO
Imports System.Xml.Serialization

Public Class CommonSettings(Of T)
    Private m_file As String
    Private m_default As T
    Private m_value As T
    Private m_loaded As Boolean = False

    Public Sub New(ByVal folder As Environment.SpecialFolder, ByVal name As String, ByVal defaultValue As T)
        Dim dir As String = Environment.GetEnvironmentVariable("COMMON_SETTINGS_DIR")
        If String.IsNullOrEmpty(dir) Then dir = Environment.GetFolderPath(folder)
        If String.IsNullOrEmpty(dir) Then dir = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        m_file = Path.Combine(dir, name & ".xml")
        m_default = defaultValue
    End Sub

    ''' <summary>
    ''' Reads the file; when it is missing or cannot be read, the value is the default.
    ''' </summary>
    Public Sub Load()
        m_value = m_default
        If File.Exists(m_file) Then
            Try
                Using s As New FileStream(m_file, FileMode.Open, FileAccess.Read, FileShare.Read)
                    m_value = CType(New XmlSerializer(GetType(T)).Deserialize(s), T)
                End Using
            Catch ex As Exception
                m_value = m_default
            End Try
        End If
        m_loaded = True
    End Sub

    ''' <summary>
    ''' The value read on first use.
    ''' </summary>
    Public ReadOnly Property Value() As T
        Get
            If Not m_loaded Then Load()
            Return m_value
        End Get
    End Property

    Public Sub Save()
        Directory.CreateDirectory(Path.GetDirectoryName(m_file))
        Dim xs As New XmlSerializer(GetType(T))
        Using s As New FileStream(m_file, FileMode.Create, FileAccess.Write)
            xs.Serialize(s, Value)
        End Using
    End Sub
End Class
