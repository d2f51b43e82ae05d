Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class AppsList

    Partial Public Class AppInfo

        ''' <summary>
        ''' All values come as strings, as the resources hold them. The type is the number or the
        ''' name of an AppType; version is a number from 0 to 255.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal id As String, ByVal params As String, ByVal path As String, ByVal version As String, ByVal type As String, ByVal window As String, ByVal tablabel As String)
            m_name = name
            m_id = New Guid(id)
            m_params = params
            m_path = path
            m_ver = CByte(version)
            m_type = CType([Enum].Parse(GetType(AppType), type), AppType)
            m_window = window
            m_tablabel = tablabel
        End Sub

        ''' <summary>
        ''' The inverse of WriteXml: a missing attribute means its default (0, MainWindow or an empty
        ''' string), the element's text is the path, and the reader is left after the element.
        ''' </summary>
        Public Sub ReadXml(ByVal reader As XmlReader) Implements IXmlSerializable.ReadXml
            m_name = reader.GetAttribute("name")
            m_id = New Guid(reader.GetAttribute("id"))
            m_ver = CByte(If(reader.GetAttribute("version"), "0"))
            m_params = If(reader.GetAttribute("params"), "")
            m_type = CType([Enum].Parse(GetType(AppType), If(reader.GetAttribute("type"), AppType.MainWindow.ToString)), AppType)
            m_window = If(reader.GetAttribute("win"), "")
            m_tablabel = If(reader.GetAttribute("tab"), "")
            m_path = reader.ReadElementString()
        End Sub
    End Class

End Class
