' Keeps a set of named link entries in a thread-synchronized hashtable keyed by each entry's Name,
' and turns the set to and from XML. Looking up a missing name through Link creates and stores a
' blank entry, so Link and Current always return a stored entry, except that Current returns
' Nothing when no app is set. On read, the list element supplies the optional lookup link and
' hands each LinkInfo child to LinkInfo.ReadXml, which must leave the reader just past that child
' so the loop can test the next sibling.
Option Strict On
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports S3
Imports System.ComponentModel


Public Class LinksList ' per configuration v3 5/13/11
    Implements System.Collections.IEnumerable
    Implements System.Xml.Serialization.IXmlSerializable

    ''' <summary>
    ''' One link entry, written as attributes on its LinkInfo element, with DataConnection carried
    ''' as the element's text content.
    ''' </summary>
    Public Class LinkInfo
        Implements System.Xml.Serialization.IXmlSerializable

        Public Name As String
        Public Version As Double
        Public PopUpTxnType As Integer
        Public CanPopUp As Boolean

        Public TxnName As String
        Public DataConnection As String ' per configuration v3 5/13/11

#Region " Constructors "

#End Region

#Region " Properties "


#End Region

#Region " Events "


#End Region

#Region " Methods "

#End Region

#Region " XML Serialization "

        Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
            Return Nothing
        End Function

        ''' <summary>
        ''' Expects the reader on a LinkInfo start element and leaves it past the matching end. Each
        ''' attribute falls back to a default when reading or converting it throws.
        ''' </summary>
        Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml

            Try
                Me.Name = reader.GetAttribute("name")
            Catch ex As Exception
                Me.Name = String.Empty
            End Try

            Try
                Me.TxnName = reader.GetAttribute("txn")
            Catch ex As Exception
                Me.TxnName = String.Empty
            End Try

            Try
                Me.Version = CDbl(reader.GetAttribute("version"))
            Catch ex As Exception
                Me.Version = 0
            End Try

            ' A missing or empty popup attribute means no popup, stored as -1 with CanPopUp False;
            ' popup="3" gives PopUpTxnType 3 and CanPopUp True, and a value that fails CInt falls
            ' back to -1/False.
            Try
                Dim spoptxntype As String

                spoptxntype = reader.GetAttribute("popup")
                If String.IsNullOrEmpty(spoptxntype) = True Then
                    Me.PopUpTxnType = -1
                    Me.CanPopUp = False
                Else
                    Me.PopUpTxnType = CInt(spoptxntype)
                    Me.CanPopUp = True
                End If
            Catch ex As Exception
                Me.PopUpTxnType = -1
                Me.CanPopUp = False
            End Try

            'Per configuration v3 5/13/11
            If reader.IsEmptyElement = True Then
                reader.Read()
                Me.DataConnection = String.Empty
            Else
                reader.ReadStartElement("LinkInfo")
                Me.DataConnection = reader.ReadString
                reader.ReadEndElement()
            End If

        End Sub

        Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
            writer.WriteAttributeString("name", Me.Name)
            writer.WriteAttributeString("txn", Me.TxnName)
            ' A version of 0 and a popup of -1 are left out, so they read back as the same
            ' defaults.
            If Me.Version <> 0 Then
                writer.WriteAttributeString("version", Me.Version.ToString)
            End If
            If Me.CanPopUp = True AndAlso Me.PopUpTxnType >= 0 Then
                writer.WriteAttributeString("popup", Me.PopUpTxnType.ToString)
            End If

            If String.IsNullOrEmpty(DataConnection) = False Then
                writer.WriteString(DataConnection)
            End If
        End Sub

#End Region

    End Class

#Region " Constructors "

    Public Sub New()
        table = System.Collections.Hashtable.Synchronized(New System.Collections.Hashtable)
    End Sub

#End Region

#Region " Fields - Vars "
    Private table As System.Collections.Hashtable
    Private m_luLink As String
    Private m_app As String = String.Empty

    ''' <summary>
    ''' Default property, so list("name") tests membership without creating an entry.
    ''' </summary>
    Default Public ReadOnly Property HasLink(ByVal name As String) As Boolean

        Get
            Return table.ContainsKey(name)
        End Get
    End Property

    Public Property CurrentApp() As String
        Get
            Return Me.m_app
        End Get
        Set(ByVal value As String)
            Me.m_app = value
        End Set
    End Property

    ''' <summary>
    ''' Get-or-create: an unknown name is added with default values, so this getter changes the
    ''' table and a later HasLink for that name returns True.
    ''' </summary>
    Public ReadOnly Property Link(ByVal name As String) As LinkInfo
        Get
            If Me.HasLink(name) = False Then
                Dim newlink As New LinkInfo()

                newlink.Name = name
                newlink.Version = 0
                newlink.CanPopUp = False
                newlink.PopUpTxnType = -1
                newlink.TxnName = String.Empty
                newlink.DataConnection = String.Empty 'Per configuration v3 5/13/11
                Me.Add(newlink)
            End If

            ' Hashtable lookup returns Object, so the stored entry is cast back to LinkInfo.
            Return DirectCast(table(name), LinkInfo)
        End Get
    End Property

    Public ReadOnly Property Current() As LinkInfo
        Get
            If String.IsNullOrEmpty(m_app) = True Then Return Nothing
            Return Link(m_app)
        End Get
    End Property

#End Region

#Region " Fields - Add/Delete"

    Public Sub Remove(ByVal name As String)
        table.Remove(name)
        Return
    End Sub

    Public Sub Add(ByVal link As LinkInfo)
        ' Hashtable.Add throws ArgumentException when an entry with the same Name is already
        ' stored.
        table.Add(link.Name, link)
        Return
    End Sub

    ''' <summary>
    ''' Enumerates the LinkInfo values in the hashtable's own order, not in insertion order.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return table.Values.GetEnumerator
    End Function

    Public Property LookUpLink() As String
        Get
            Return m_luLink
        End Get
        Set(ByVal value As String)
            m_luLink = value
        End Set
    End Property

#End Region

#Region " XML Serialization "

    Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
        Return Nothing
    End Function

    ''' <summary>
    ''' Entries are added to whatever the table already holds, so a name read twice, or one already
    ''' present, makes Add throw. Nothing is read unless the reader is on a LinksList element.
    ''' </summary>
    Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml
        Dim linkitem As LinkInfo

        If reader.IsStartElement("LinksList") Then
            Try
                m_luLink = reader.GetAttribute("lookup")
            Catch ex As Exception
                m_luLink = String.Empty
            End Try
            If reader.IsEmptyElement = True Then
                reader.Read()
            Else
                reader.ReadStartElement("LinksList")
                While reader.IsStartElement("LinkInfo")
                    linkitem = New LinkInfo
                    linkitem.ReadXml(reader)
                    Me.table.Add(linkitem.Name, linkitem)
                End While
                reader.ReadEndElement()
            End If
        End If
    End Sub

    Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
        Dim links As LinkInfo

        ' Count is written for information only; ReadXml does not read it back.
        writer.WriteAttributeString("Count", CStr(table.Count))

        If String.IsNullOrEmpty(m_luLink) = False Then writer.WriteAttributeString("lookup", m_luLink)

        ' Each entry gets its own LinkInfo element, which LinkInfo.WriteXml fills with attributes
        ' and text.
        For Each links In table.Values
            writer.WriteStartElement("LinkInfo")
            links.WriteXml(writer)
            writer.WriteEndElement()
        Next

    End Sub

#End Region

End Class
