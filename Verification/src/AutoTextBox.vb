''' <summary>
''' A text box that works out how tall its text would be when word-wrapped to its current width, and
''' raises TextHeightChanged whenever that height changes. Setting Text stores the value, measures
''' it and compares the result with the cached height. Resizing runs the same path by reassigning
''' Text, so a width change that alters the wrapping also raises the event.
''' </summary>
Public Class AutoTextBox
    Inherits TextBox

#Region "Const"

    Const MyTextFormatFlags As TextFormatFlags = TextFormatFlags.TextBoxControl Or TextFormatFlags.WordBreak

#End Region

    Public Event TextHeightChanged()

    Private m_th As Integer = 0
    Public Sub New()
        MyBase.New()
    End Sub
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            Dim th2 As Integer
            MyBase.Text = value
            ' Null or empty text counts as height 0 rather than one line, so clearing a box that
            ' had text always raises the event.
            If String.IsNullOrEmpty(value) Then
                th2 = 0
            Else
                th2 = GetTextHeight()
            End If
            If th2 <> m_th Then
                m_th = th2
                RaiseEvent TextHeightChanged()
            End If
        End Set
    End Property

    Public ReadOnly Property TextHeight() As Integer
        Get
            Return m_th
        End Get
    End Property

    'helper funcs
    Private Function GetTextHeight() As Integer
        Dim preferredSize As Size = Me.Size
        Dim proposedSize As Size = System.Drawing.Size.Empty
        ' proposedSize carries only the vertical scroll bar width. It is taken off the wrapping
        ' width here and added back at the end, and its zero height leaves the returned height
        ' unchanged.
        proposedSize.Width += SystemInformation.VerticalScrollBarWidth
        preferredSize -= proposedSize
        Dim borderSize As Size = Me.SizeFromClientSize(Size.Empty) + Me.Padding.Size
        If Me.BorderStyle <> BorderStyle.None Then
            ' Any border adds 3 pixels of height. FixedSingle adds a further 2 each way, so it
            ' reserves 5 extra pixels of height beyond SizeFromClientSize and the padding.
            borderSize += New Size(0, 3)
        End If
        If Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle Then
            borderSize.Width += 2
            borderSize.Height += 2
        End If
        preferredSize -= borderSize
        Dim format As TextFormatFlags = MyTextFormatFlags
        Dim s As Size = TextRenderer.MeasureText(Me.Text, Me.Font, preferredSize, format)
        ' The result is at least one font line tall, even if the measurement comes out shorter.
        s.Height = Math.Max(s.Height, Me.FontHeight)
        Return (s + borderSize + proposedSize).Height
    End Function

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.AcceptsReturn = True
        Me.Multiline = True
        Me.ScrollBars = ScrollBars.Vertical
        Me.ResumeLayout(False)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        ' Reassigning Text goes through the setter, which measures the text again at the new
        ' width.
        Me.Text = Me.Text 'may not be smart, but will work for now
    End Sub
End Class
