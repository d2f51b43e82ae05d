''' <summary>
''' A Code 128 barcode of a text, for the device setup sheets: its size at a height, and its bars
''' drawn on a page. ZXing.Net encodes the text; n is the width of the narrowest bar.
''' </summary>
Public Class PrintBarcode
    Private m_bars As Boolean()
    Private m_n As Integer

    Public Sub New(ByVal code As String, Optional ByVal n As Integer = 1)
        m_bars = New ZXing.OneD.Code128Writer().encode(code)
        m_n = Math.Max(1, n)
    End Sub

    ''' <summary>Size of the barcode when printed height high.</summary>
    Default Public ReadOnly Property Size(ByVal height As Integer) As Size
        Get
            Return New Size(m_bars.Length * m_n, height)
        End Get
    End Property

    Public Sub Print(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal height As Integer)
        For i As Integer = 0 To m_bars.Length - 1
            If m_bars(i) Then g.FillRectangle(Brushes.Black, x + i * m_n, y, m_n, height)
        Next
    End Sub
End Class
