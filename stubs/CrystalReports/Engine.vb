' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine), a report renderer that is
' not rebuilt here. The .rpt layouts are not in the code base and are not written: a report keeps
' its data source and parameter values, ExportToDisk writes them as a plain listing (an RTF file for
' Rich Text and Word, tab-separated lines for Excel), the viewer control shows that listing, and
' PrintToPrinter prints it on the system's default printer where one is installed.
Imports System.ComponentModel
Imports Printing = System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private m_source As Object
        Private ReadOnly m_summary As New SummaryInfo
        Private ReadOnly m_print As New PrintOptions
        Private ReadOnly m_report As New ReportDefinition
        Private ReadOnly m_data As New DataDefinition

        Public ReadOnly Property SummaryInfo() As SummaryInfo
            Get
                Return m_summary
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return m_print
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return m_report
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return m_data
            End Get
        End Property

        ''' <summary>A DataSet, a DataTable or any list of objects.</summary>
        Public Sub SetDataSource(ByVal source As Object)
            m_source = source
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            NameFields()
            Dim field As ParameterField = m_data.ParameterFields.Find(name)
            If field Is Nothing Then
                field = m_data.ParameterFields.Item(m_data.ParameterFields.Count)
                field.Name = name
            End If
            field.Value = value
        End Sub

        Public Sub SetParameterValue(ByVal index As Integer, ByVal value As Object)
            CType(m_data.ParameterFields.Item(index), ParameterField).Value = value
        End Sub

        ''' <summary>Names the parameters the report's class declares; a plain document has none.</summary>
        Protected Overridable Sub NameFields()
        End Sub

        ''' <summary>
        ''' This stub writes a plain listing of the title, the parameter values and the data rows:
        ''' RTF for Rich Text and Word, and UTF-8 text lines for every other format. Crystal Reports
        ''' instead renders the report's layout into the chosen format.
        ''' </summary>
        Public Sub ExportToDisk(ByVal format As ExportFormatType, ByVal fileName As String)
            Dim lines As List(Of String) = Listing()
            Select Case format
                Case ExportFormatType.RichText, ExportFormatType.WordForWindows
                    Dim rtf As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Courier New;}}\f0\fs18" & vbCrLf)
                    For Each line As String In lines
                        For Each c As Char In line
                            Select Case c
                                Case "\"c, "{"c, "}"c : rtf.Append("\"c).Append(c)
                                Case vbTab : rtf.Append("\tab ")
                                Case Else
                                    If AscW(c) > 127 Then rtf.Append("\u" & AscW(c) & "?") Else rtf.Append(c)
                            End Select
                        Next
                        rtf.Append("\par" & vbCrLf)
                    Next
                    File.WriteAllText(fileName, rtf.Append("}").ToString, Encoding.ASCII)
                Case Else
                    File.WriteAllLines(fileName, lines.ToArray, Encoding.UTF8)
            End Select
        End Sub

        ''' <summary>
        ''' This stub prints the plain listing in a monospace font on the default printer and
        ''' ignores PrintOptions. Crystal Reports prints the laid-out report using its print
        ''' options.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim lines As List(Of String) = Listing()
            Using doc As New Printing.PrintDocument
                If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then Throw New Printing.InvalidPrinterException(doc.PrinterSettings)
                doc.DocumentName = m_summary.ReportTitle
                doc.PrinterSettings.Copies = CShort(nCopies)
                doc.PrinterSettings.Collate = collated
                Dim page As Integer
                Dim lineN As Integer
                AddHandler doc.BeginPrint, Sub(s, e)
                                               page = 1
                                               lineN = 0
                                           End Sub
                AddHandler doc.PrintPage,
                    Sub(s, e)
                        Using font As New Font(FontFamily.GenericMonospace, 9)
                            Dim perPage As Integer = Math.Max(1, CInt(Math.Floor(e.MarginBounds.Height / font.GetHeight(e.Graphics))))
                            ' Pages before the first one asked for are passed over unprinted.
                            While page < startPageN AndAlso lineN + perPage < lines.Count
                                lineN += perPage
                                page += 1
                            End While
                            For i As Integer = 0 To perPage - 1
                                If lineN >= lines.Count Then Exit For
                                e.Graphics.DrawString(lines(lineN).Replace(vbTab, "  "), font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + i * font.GetHeight(e.Graphics))
                                lineN += 1
                            Next
                        End Using
                        e.HasMorePages = lineN < lines.Count AndAlso (endPageN <= 0 OrElse page < endPageN)
                        page += 1
                    End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>
        ''' Close only drops the data source in this stub. Crystal Reports also releases the loaded
        ''' report document and its resources.
        ''' </summary>
        Public Sub Close()
            m_source = Nothing
        End Sub

        ''' <summary>The report as plain lines: title, parameter values, then the rows of its data.</summary>
        Friend Function Listing() As List(Of String)
            NameFields()
            Dim lines As New List(Of String)
            lines.Add(m_summary.ReportTitle)
            For i As Integer = 0 To m_data.ParameterFields.Count - 1
                Dim field As ParameterField = CType(m_data.ParameterFields.Item(i), ParameterField)
                lines.Add(field.Name & ": " & Cell(field.Value))
            Next
            Dim tables As New List(Of DataTable)
            If TypeOf m_source Is DataSet Then
                For Each t As DataTable In CType(m_source, DataSet).Tables
                    If t.Rows.Count > 0 Then tables.Add(t)
                Next
            ElseIf TypeOf m_source Is DataTable Then
                tables.Add(CType(m_source, DataTable))
            ElseIf TypeOf m_source Is IEnumerable Then
                lines.Add("")
                For Each o As Object In CType(m_source, IEnumerable)
                    lines.Add(Cell(o))
                Next
            End If
            For Each t As DataTable In tables
                lines.Add("")
                lines.Add(t.TableName)
                Dim cells As New List(Of String)
                For Each c As DataColumn In t.Columns
                    cells.Add(c.ColumnName)
                Next
                lines.Add(String.Join(vbTab, cells.ToArray))
                For Each r As DataRow In t.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    cells.Clear()
                    For Each v As Object In r.ItemArray
                        cells.Add(Cell(v))
                    Next
                    lines.Add(String.Join(vbTab, cells.ToArray))
                Next
            Next
            Return lines
        End Function

        Private Shared Function Cell(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Byte() Then Return "(" & CType(value, Byte()).Length & " bytes)"
            Return Convert.ToString(value).Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        End Function
    End Class

    ''' <summary>
    ''' A typed report: a class generated for one .rpt layout, naming its resource and giving its
    ''' sections and parameters by position. The layout is not loaded, so a missing .rpt is no error.
    ''' </summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private m_named As Boolean

        ''' <summary>
        ''' In this stub the title comes from the resource's file name, because no .rpt layout is
        ''' loaded. Crystal Reports loads the embedded layout and takes the title from that layout's
        ''' summary information.
        ''' </summary>
        Public Sub New()
            SummaryInfo.ReportTitle = Path.GetFileNameWithoutExtension(ResourceName)
        End Sub

        Public Overridable Property ResourceName() As String
            Get
                Return ""
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Public Overridable Property NewGenerator() As Boolean
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property

        Public Overridable Property FullResourceName() As String
            Get
                Return ""
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        ''' <summary>Each Parameter_X property names the parameter it returns X.</summary>
        Protected Overrides Sub NameFields()
            If m_named Then Return
            m_named = True
            For Each p As PropertyInfo In Me.GetType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.Name.StartsWith("Parameter_") AndAlso p.PropertyType Is GetType(IParameterField) AndAlso p.GetIndexParameters.Length = 0 Then
                    CType(p.GetValue(Me, Nothing), ParameterField).Name = p.Name.Substring("Parameter_".Length)
                End If
            Next
        End Sub
    End Class

    Public Class Section
        Friend Sub New()
        End Sub
    End Class

    Public Class SummaryInfo
        Private m_title As String = ""

        Friend Sub New()
        End Sub

        Public Property ReportTitle() As String
            Get
                Return m_title
            End Get
            Set(ByVal value As String)
                m_title = value
            End Set
        End Property
    End Class

    ''' <summary>Kept for the caller; the listing has one page form.</summary>
    Public Class PrintOptions
        ''' <summary>
        ''' This stub only stores these values, and neither printing nor exporting reads them. In
        ''' Crystal Reports they shape the printed page.
        ''' </summary>
        Private m_orientation As PaperOrientation
        Private m_size As PaperSize
        Private m_source As PaperSource
        Private m_duplex As PrinterDuplex

        Friend Sub New()
        End Sub

        Public Property PaperOrientation() As PaperOrientation
            Get
                Return m_orientation
            End Get
            Set(ByVal value As PaperOrientation)
                m_orientation = value
            End Set
        End Property

        Public Property PaperSize() As PaperSize
            Get
                Return m_size
            End Get
            Set(ByVal value As PaperSize)
                m_size = value
            End Set
        End Property

        Public Property PaperSource() As PaperSource
            Get
                Return m_source
            End Get
            Set(ByVal value As PaperSource)
                m_source = value
            End Set
        End Property

        Public Property PrinterDuplex() As PrinterDuplex
            Get
                Return m_duplex
            End Get
            Set(ByVal value As PrinterDuplex)
                m_duplex = value
            End Set
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_sections As New ReportList(Of Section)(Function() New Section)

        Friend Sub New()
        End Sub

        Public ReadOnly Property Sections() As ReportList(Of Section)
            Get
                Return m_sections
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Private ReadOnly m_fields As New ParameterFieldList

        Friend Sub New()
        End Sub

        Public ReadOnly Property ParameterFields() As ParameterFieldList
            Get
                Return m_fields
            End Get
        End Property
    End Class

    ''' <summary>Items by position; asking for one past the end adds it, as the layout would hold it.</summary>
    Public Class ReportList(Of T)
        Private ReadOnly m_items As New List(Of T)
        Private ReadOnly m_make As Func(Of T)

        Friend Sub New(ByVal make As Func(Of T))
            m_make = make
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As T
            Get
                While m_items.Count <= index
                    m_items.Add(m_make())
                End While
                Return m_items(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_items.Count
            End Get
        End Property
    End Class

    Public Class ParameterFieldList
        Inherits ReportList(Of IParameterField)

        Friend Sub New()
            MyBase.New(Function() New ParameterField)
        End Sub

        Friend Function Find(ByVal name As String) As ParameterField
            For i As Integer = 0 To Count - 1
                If String.Equals(CType(Item(i), ParameterField).Name, name, StringComparison.OrdinalIgnoreCase) Then Return CType(Item(i), ParameterField)
            Next
            Return Nothing
        End Function
    End Class

    Friend Class ParameterField
        Implements IParameterField
        Public Name As String = ""
        Public Value As Object
    End Class
End Namespace
