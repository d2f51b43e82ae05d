''' <summary>
''' Measures the width of text in pixels, as a control of the screen would draw it.
''' </summary>
Public Class TextMeasure
    Implements IDisposable

    Private m_bmp As New Bitmap(1, 1)
    Private m_g As Graphics = Graphics.FromImage(m_bmp)

    Public Function MeasureWidth(ByVal text As String, ByVal font As Font) As Double
        Return m_g.MeasureString(text, font).Width
    End Function

    Default Public ReadOnly Property Item(ByVal text As String, ByVal font As Font) As Double
        Get
            Return MeasureWidth(text, font)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        m_g.Dispose()
        m_bmp.Dispose()
    End Sub
End Class
