''' <summary>
''' Dialog that gathers a transaction date range, a reference-number range and a chosen tab, which
''' callers set and read through its properties. The constructor fills captions from Base.TxnLong
''' and Base.TxnShort, restores the last tab and picks a default date range from My.Settings.TxnPer.
''' The date properties always hand back an ordered range, swapping the two pickers when needed, and
''' Button1 saves the tab choice.
''' </summary>
Friend Class FrmGetTxn

    Public WriteOnly Property TxnName() As String
        Set(ByVal Value As String)
            Me.Text = "Get " & Value & "s"
            Me.Label1.Text = "Enter date range for " & LCase(Value) & "s."
            Me.Label4.Text = "Enter range for " & LCase(Value) & " numbers."
        End Set
    End Property

    Public Property FromDate() As Date
        Get
            ' Returns the earlier picker, so reversed user input still gives an ordered range.
            If Me.DPFrom.Value < Me.DPTo.Value Then
                Return Me.DPFrom.Value
            Else
                Return Me.DPTo.Value
            End If
        End Get
        Set(ByVal Value As Date)
            ' A From later than the current To becomes the new To, e.g. To=5th, set From=9th gives
            ' From=5th, To=9th.
            If Me.DPTo.Value < Value Then
                Me.DPFrom.Value = Me.DPTo.Value
                Me.DPTo.Value = Value
            Else
                Me.DPFrom.Value = Value
            End If
        End Set
    End Property

    Public Property ToDate() As Date
        Get
            If Me.DPFrom.Value < Me.DPTo.Value Then
                Return Me.DPTo.Value
            Else
                Return Me.DPFrom.Value
            End If
        End Get
        Set(ByVal Value As Date)
            ' Mirror of FromDate: a To earlier than From pushes the old From up to To.
            If Me.DPFrom.Value > Value Then
                Me.DPTo.Value = Me.DPFrom.Value
                Me.DPFrom.Value = Value
            Else
                Me.DPTo.Value = Value
            End If
        End Set
    End Property

    Public Property FromRefN() As String
        Get
            Return Me.TextBoxFromRefN.Text.Trim
        End Get
        Set(ByVal Value As String)
            Me.TextBoxFromRefN.Text = Value
        End Set
    End Property

    Public Property ToRefN() As String
        Get
            Return Me.TextBoxToRefN.Text.Trim
        End Get
        Set(ByVal Value As String)
            Me.TextBoxToRefN.Text = Value
        End Set
    End Property

    Public Property Type() As Integer
        Get
            Return TabControl1.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            ' An out-of-range index, such as a stale saved setting, throws and is ignored, leaving
            ' the tab unchanged.
            Try
                TabControl1.SelectedIndex = Value
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.TxnName = Base.TxnLong
        Me.TabPage2.Text = Replace(Me.TabPage2.Text, "#TxnShort#", Base.TxnShort)
        Me.Label5.Text = Replace(Me.Label5.Text, "#TxnShort#", Base.TxnShort)
        Me.Type = My.Settings.TabsGetTxn

        Me.DPTo.Value = Now
        ' TxnPer 0 gives one day back and 2 a week, 3 a month; 1 steps back to Friday from Monday
        ' (3 days) or Sunday (2 days); other values keep the designer's From date.
        Select Case My.Settings.TxnPer
            Case 0
                Me.DPFrom.Value = Me.DPTo.Value.AddDays(-1)
            Case 1
                Select Case Me.DPTo.Value.DayOfWeek
                    Case DayOfWeek.Monday : Me.DPFrom.Value = Me.DPTo.Value.AddDays(-3)
                    Case DayOfWeek.Sunday : Me.DPFrom.Value = Me.DPTo.Value.AddDays(-2)
                    Case Else : Me.DPFrom.Value = Me.DPTo.Value.AddDays(-1)
                End Select
            Case 2
                Me.DPFrom.Value = Me.DPTo.Value.AddDays(-7)
            Case 3
                Me.DPFrom.Value = Me.DPTo.Value.AddMonths(-1)
        End Select

        Base.SetupHelp(Me.HelpProvider, Me)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the tab choice is persisted; the dates and reference numbers are not saved.
        My.Settings.TabsGetTxn = Me.Type
        My.Settings.Save()
    End Sub

    Protected Sub LogError(ByVal ex As Exception, ByVal func As String)
        ' Appends one CRLF-terminated line to the log, creating the file if absent.
        My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", Now.ToString & " " & func & " error: " & ex.Message & Chr(13) & Chr(10), True)
    End Sub

    Protected Sub LogError(ByVal mess As String, ByVal func As String)
        My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", Now.ToString & " " & func & ": " & mess & Chr(13) & Chr(10), True)
    End Sub
End Class
