' Keeps display settings for grid columns (width, visibility and order) keyed by column name, and
' saves and loads them as XML through IXmlSerializable. A column is created the first time it is
' looked up through the default property, with width 75, the next order number, and a visibility
' taken from a shared set of names that start hidden. WriteXml writes one ColumnInfo element per
' entry and leaves out attributes that hold their defaults. ReadXml rebuilds the table from those
' elements and lets each ColumnInfo parse its own attributes and text.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

Public Class ColumnInfoList
    Implements IXmlSerializable, IEnumerable

#Region "HidDefs"

    ''' <summary>
    ''' Shared by every instance. StringDictionary keys ignore case, so the hidden check ignores
    ''' case too, and adding a name that is already present throws.
    ''' </summary>
    Private Shared m_hidDefs As New Specialized.StringDictionary()
    Public Shared Sub HidDefsAddRange(ByVal vals() As String)

        For Each str As String In vals
            m_hidDefs.Add(str, str)
        Next

    End Sub

    Shared Sub New()
        HidDefsAddRange(New String() { _
            "DGCListA1L1" _
                , "DGCListA1L2" _
                , "DGCListA1L3" _
                , "DGCListA1L4" _
                , "DGCListA1City" _
                , "DGCListA1State" _
                , "DGCListA1Zip" _
                , "DGCListA2L1" _
                , "DGCListA2L2" _
                , "DGCListA2L3" _
                , "DGCListA2L4" _
                , "DGCListA2City" _
                , "DGCListA2State" _
                , "DGCListA2Zip" _
                , "DGCListMemo" _
                , "DGCListMsg" _
                , "DGCListOther" _
                , "DGCDetailOther1" _
                , "DGCDetailOther2" _
            })
    End Sub

#End Region

    Private table As Hashtable
    Public Sub New()
        ' The synchronized wrapper lets lookups and automatic adds from several threads each go
        ' through a lock for every operation.
        table = Hashtable.Synchronized(New Hashtable())
    End Sub
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    End Sub

    Public Function AddColumn(ByVal name As String, ByVal order As Integer) As ColumnInfoList.ColumnInfo
        Dim ci As New ColumnInfoList.ColumnInfo()
        ci.name = name
        ' 75 is the default width. ColumnInfo.WriteXml leaves this value out, and
        ' ColumnInfo.ReadXml falls back to it.
        ci.width = 75

        If m_hidDefs.ContainsKey(name) Then
            ci.visible = False
        Else
            ci.visible = True
        End If
        ci.order = order
        ' Hashtable.Add throws if the name is already present, so callers use the indexer when the
        ' column may already exist.
        table.Add(name, ci)
        Return ci
    End Function

    Default Public ReadOnly Property Column(ByVal name As String) As ColumnInfoList.ColumnInfo
        Get
            If table.ContainsKey(name) = False Then
                ' A missing column is created on read, with order equal to the current count; for
                ' example, the third unknown name looked up in an empty list gets order 2. Because
                ' of this, the Width, Visible and Order getters also create entries.
                AddColumn(name, table.Count)
            End If
            Return CType(table.Item(name), ColumnInfoList.ColumnInfo)
        End Get
    End Property

    Public Property Width(ByVal name As String) As Integer
        Get
            Return Column(name).width
        End Get
        Set(ByVal value As Integer)
            Column(name).width = value
        End Set
    End Property

    Public Property Visible(ByVal name As String) As Boolean
        Get
            Return Column(name).visible
        End Get
        Set(ByVal value As Boolean)
            Column(name).visible = value
        End Set
    End Property

    Public Property Order(ByVal name As String) As Integer
        Get
            Return Column(name).order
        End Get
        Set(ByVal value As Integer)
            Column(name).order = value
        End Set
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        ' Yields ColumnInfo values in hashtable order, not sorted by their order field.
        Return table.Values.GetEnumerator()
    End Function


#Region "IXmlSerializable"

    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
        Return Nothing
    End Function

    Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml

        If Not reader.IsStartElement("ColumnInfoList") Then
            Return
        End If

        ' An empty ColumnInfoList element is simply consumed and the table is left unchanged.
        If reader.IsEmptyElement Then
            reader.Read()
        Else
            reader.ReadStartElement("ColumnInfoList")
            While reader.IsStartElement("ColumnInfo")
                Dim col As New ColumnInfo()
                col.ReadXml(reader)
                ' Entries are added to the existing table, so a name that is already present, or
                ' that appears twice in the XML, throws.
                table.Add(col.name, col)
            End While
            reader.ReadEndElement()
        End If

    End Sub

    Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml

        ' Count is written for information only; ReadXml does not read it.
        writer.WriteAttributeString("Count", table.Count)
        For Each info As ColumnInfoList.ColumnInfo In table.Values
            writer.WriteStartElement("ColumnInfo")
            info.WriteXml(writer)
            writer.WriteEndElement()
        Next

    End Sub


#End Region

    Public Class ColumnInfo
        Implements IXmlSerializable

        Public name As String
        Public width As Integer
        Public visible As Boolean
        Public order As Integer

#Region "IXmlSerializable"

        Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
            Return Nothing
        End Function

        Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
            Dim att As String

            Try
                att = reader.GetAttribute("width")
                ' A missing, empty or unparsable width falls back to the default 75.
                If String.IsNullOrEmpty(att) Then
                    width = 75
                Else
                    width = att
                End If
            Catch ex As Exception
                width = 75
            End Try

            Try
                ' A value that cannot be read falls back to True; WriteXml writes this attribute
                ' only for hidden columns.
                visible = reader.GetAttribute("visible")
            Catch ex As Exception
                visible = True
            End Try

            Try
                ' A missing or unreadable order ends up as 0.
                order = reader.GetAttribute("order")
            Catch ex As Exception
                order = 0
            End Try

            ' The column name is the element's text content, and an empty element gives an empty
            ' name.
            If reader.IsEmptyElement Then
                reader.Read()
                name = String.Empty
            Else
                reader.ReadStartElement("ColumnInfo")
                name = reader.ReadString()
                reader.ReadEndElement()
            End If
        End Sub

        Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
            ' Defaults are left out: width is written only when it isn't 75 and visible only when
            ' it is False, while order is always written.
            If width <> 75 Then
                writer.WriteAttributeString("width", width.ToString())
            End If
            If visible = False Then
                writer.WriteAttributeString("visible", visible.ToString())
            End If
            writer.WriteAttributeString("order", order.ToString())
            If String.IsNullOrEmpty(name) = False Then
                writer.WriteString(name)
            End If
        End Sub

#End Region

    End Class


End Class
