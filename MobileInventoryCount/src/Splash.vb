''' <summary>
''' Loading screen with a version label, a status label that grows one dot per step, and a progress
''' bar that is shown only in message mode.
''' </summary>
Public Class Splash
    Private loadstring As String = String.Empty

    Public Sub New()
        InitializeComponent()
        LblVersion.Text = "Version:" & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
    End Sub
    Public Sub [Next]()
        LblLoading.Text &= " ."
        Me.Refresh()
    End Sub
    Public Property MessageMode() As Boolean
        Get
            ' Reports true only while saved text is held. Entering message mode with an empty
            ' label therefore still reads as false.
            Return loadstring.Length > 0
        End Get
        Set(ByVal value As Boolean)
            PB.Visible = value
            If value Then
                loadstring = LblLoading.Text
                LblLoading.Text = String.Empty
            Else
                LblLoading.Text = loadstring
                loadstring = String.Empty
                ' Leaving message mode restores the saved text and adds one more progress dot.
                [Next]()
            End If
        End Set
    End Property
    Public Sub UpdateStatus(ByVal m As String, ByVal current As Integer, ByVal max As Integer)
        If Not (LblLoading.Text = m) Then
            LblLoading.Text = m
            LblLoading.Refresh()
        End If
        If Not (PB.Maximum = max) Then
            PB.Maximum = max
        End If
        ' A current value outside the bar's range throws and is ignored. For example, 120 with a
        ' maximum of 100 leaves the bar unchanged.
        Try
            PB.Value = current
        Catch ex As Exception

        End Try

    End Sub
End Class
