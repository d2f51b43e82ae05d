Imports System.IO
Imports System.Text

''' <summary>
''' One transaction file as the desktop writes it, tab separated, a record a line: "HD" TxnID, RefN,
''' Name, date, status, line-item detail mode (1 serial, 2 lot, 4 prompt), quantity-barcode pattern;
''' a "DT" record per line to verify; after a DT its "LI" records (serial or lot value, quantity).
''' The scans are kept in the same file, which goes back with the status word in HD field 5 and the
''' scanned quantities in DT field 6.
''' </summary>
Public Class Txn
    Private m_file As String
    Private m_head() As String
    Private m_lines As New List(Of TxnLine)

    Public Sub New(ByVal file As String)
        m_file = file
        Dim line As TxnLine = Nothing
        For Each l As String In Base.ReadLines(file)
            Dim f() As String = l.Split(ControlChars.Tab)
            Select Case f(0).ToUpper
                Case "HD"
                    m_head = TxnLine.Pad(f, 8)
                Case "DT"
                    line = New TxnLine(f)
                    m_lines.Add(line)
                Case "LI"
                    If line IsNot Nothing Then line.Details.Add(TxnLine.Pad(f, 3))
            End Select
        Next
        If m_head Is Nothing Then Throw New InvalidDataException(file & " has no HD record.")
    End Sub

    Public ReadOnly Property File() As String
        Get
            Return m_file
        End Get
    End Property

    Public ReadOnly Property TxnID() As String
        Get
            Return m_head(1)
        End Get
    End Property

    Public ReadOnly Property RefN() As String
        Get
            Return m_head(2)
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return m_head(3)
        End Get
    End Property

    ''' <summary>Line-item detail mode: 1 serial numbers, 2 lot numbers, 4 prompt for them.</summary>
    Public ReadOnly Property LIMode() As Integer
        Get
            Dim m As Integer
            Integer.TryParse(m_head(6), m)
            Return m
        End Get
    End Property

    Public ReadOnly Property Lines() As List(Of TxnLine)
        Get
            Return m_lines
        End Get
    End Property

    ''' <summary>
    ''' Adds qty to the line with this barcode, the first that is not yet full. Nothing, and no
    ''' change, when no line has the barcode.
    ''' </summary>
    Public Function Scan(ByVal barcode As String, ByVal qty As Double) As TxnLine
        Dim found As TxnLine = Nothing
        For Each l As TxnLine In m_lines
            If l.Barcode.Length > 0 AndAlso l.Barcode = barcode Then
                If found Is Nothing OrElse (found.ScanQty >= found.RemQty AndAlso l.ScanQty < l.RemQty) Then found = l
            End If
        Next
        If found IsNot Nothing Then found.ScanQty += qty
        Return found
    End Function

    ''' <summary>
    ''' A quantity barcode: the HD pattern is prefix*suffix, and a scan of the prefix, a number and
    ''' the suffix gives the quantity of the next item scanned.
    ''' </summary>
    Public Function TryQty(ByVal scan As String, ByRef qty As Integer) As Boolean
        Dim p() As String = m_head(7).Split("*"c)
        If p.Length <> 2 OrElse scan.Length <= p(0).Length + p(1).Length Then Return False
        If Not scan.StartsWith(p(0)) OrElse Not scan.EndsWith(p(1)) Then Return False
        Return Integer.TryParse(scan.Substring(p(0).Length, scan.Length - p(0).Length - p(1).Length), qty)
    End Function

    ''' <summary>
    ''' "Open" while nothing is scanned, completed when every line is full, else "Over" when a line
    ''' has more than it needs, else "Short".
    ''' </summary>
    Public Function Status(ByVal completed As String) As String
        Dim any, over, [short] As Boolean
        For Each l As TxnLine In m_lines
            If l.ScanQty <> 0 Then any = True
            If l.ScanQty > l.RemQty Then over = True
            If l.ScanQty < l.RemQty Then [short] = True
        Next
        If Not any Then Return "Open"
        If over Then Return "Over"
        If [short] Then Return "Short"
        Return completed
    End Function

    ''' <summary>Writes the file back with its status word and the scans.</summary>
    Public Sub Save(ByVal completed As String)
        Dim sb As New StringBuilder
        m_head(5) = Status(completed)
        sb.Append(String.Join(vbTab, m_head)).Append(vbCrLf)
        For Each l As TxnLine In m_lines
            l.Fields(6) = l.ScanQty.ToString
            sb.Append(String.Join(vbTab, l.Fields)).Append(vbCrLf)
            For Each d() As String In l.Details
                sb.Append(String.Join(vbTab, d)).Append(vbCrLf)
            Next
        Next
        IO.File.WriteAllText(m_file, sb.ToString)
    End Sub
End Class

''' <summary>
''' A DT record: 1 item, 2 barcode, 3 description, 4 location, 5 quantity to verify, 6 quantity
''' scanned, 7 has serial, 8 has lot, 9 unit, 10 site, 11 conversion, 12 quantity, 13 bin.
''' </summary>
Public Class TxnLine
    Public ReadOnly Fields() As String
    Public ScanQty As Double
    ''' <summary>The LI records: "LI", serial or lot value, quantity.</summary>
    Public ReadOnly Details As New List(Of String())

    Public Sub New(ByVal f() As String)
        Fields = Pad(f, 14)
        ScanQty = Num(Fields(6))
    End Sub

    Friend Shared Function Pad(ByVal f() As String, ByVal n As Integer) As String()
        Dim l As New List(Of String)(f)
        Do While l.Count < n
            l.Add(String.Empty)
        Loop
        Return l.ToArray
    End Function

    Private Shared Function Num(ByVal s As String) As Double
        Try
            Return CDbl(s)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public ReadOnly Property Item() As String
        Get
            Return Fields(1)
        End Get
    End Property

    Public ReadOnly Property Barcode() As String
        Get
            Return Fields(2)
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return Fields(3)
        End Get
    End Property

    Public ReadOnly Property RemQty() As Double
        Get
            Return Num(Fields(5))
        End Get
    End Property

    Public ReadOnly Property Site() As String
        Get
            Return Fields(10)
        End Get
    End Property

    ''' <summary>
    ''' Which value a scan of this line asks for: "Serial #" or "Lot #" when the HD mode tracks
    ''' them and the item has them, else Nothing.
    ''' </summary>
    Public Function Detail(ByVal mode As Integer) As String
        If (mode And 1) <> 0 AndAlso Fields(7).ToUpper = "TRUE" Then Return "Serial #"
        If (mode And 2) <> 0 AndAlso Fields(8).ToUpper = "TRUE" Then Return "Lot #"
        Return Nothing
    End Function

    Public Sub AddDetail(ByVal value As String, ByVal qty As Double)
        Details.Add(New String() {"LI", value, qty.ToString})
    End Sub

    ''' <summary>0 short, 1 full, 2 over, 3 non-scannable (no barcode).</summary>
    Public ReadOnly Property State() As Integer
        Get
            If ScanQty > RemQty Then Return 2
            If ScanQty = RemQty Then Return 1
            If Barcode.Length = 0 Then Return 3
            Return 0
        End Get
    End Property
End Class
