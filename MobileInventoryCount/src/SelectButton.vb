' An owner-drawn button that paints its own frame and centred text, shows inverted colours while
' focused, and draws a sunken bevel while a click runs. Enter becomes a click. Every other key
' first goes to the MyKeyDown event, so a hosting form can pick the next button, and MoveTo lets
' that form move focus here. Highlight and Draw3D are Shared, so changing either one affects every
' instance.
Partial Public Class SelectButton

    ''' <summary>
    ''' These hold the colours saved on focus. They are reset to Nothing once restored.
    ''' </summary>
    Private oldcolor As New Color
    Private oldcolor2 As New Color
    Private m_pressed As Boolean = False

    Public Shared Highlight As Boolean = True
    Public Shared Draw3D As Boolean = True

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        If Highlight Then
            oldcolor = ForeColor
            oldcolor2 = BackColor
            ForeColor = Color.White
            BackColor = Color.Black
            Me.Invalidate()
        End If
        MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        MyBase.OnLostFocus(e)
        If Highlight Then
            ' For a Color, Nothing is Color.Empty, so a colour is restored only when one was saved
            ' and has not already been put back.
            If oldcolor <> Nothing Then
                ForeColor = oldcolor
                oldcolor = Nothing
            End If
            If oldcolor2 <> Nothing Then
                BackColor = oldcolor2
                oldcolor2 = Nothing
            End If
            Me.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Left empty because OnPaint fills the whole interior itself.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        Dim Rec As Rectangle
        Dim RecT As RectangleF
        Dim Back As Brush = New SolidBrush(Me.BackColor)
        Dim Fro As Brush 'set in code below based on Enabled
        Dim m_sf As New StringFormat

        ' Rec is one pixel smaller because DrawRectangle covers Width+1 pixels. For an 80x30
        ' client, Rec is 0,0,79,29 and the text area is 4,4,71,21.
        Rec = New Rectangle(ClientRectangle.X, ClientRectangle.Y, ClientRectangle.Width - 1, ClientRectangle.Height - 1)
        RecT = New RectangleF(ClientRectangle.X + 4, ClientRectangle.Y + 4, ClientRectangle.Width - 9, ClientRectangle.Height - 9)
        m_sf.Alignment = StringAlignment.Center
        m_sf.LineAlignment = StringAlignment.Center

        If Me.Enabled Then
            Fro = New SolidBrush(Me.ForeColor)
        Else
            Fro = New SolidBrush(SystemColors.GrayText)
        End If

        ' DrawFrame shrinks Rec by reference. With Draw3D on, 0,0,79,29 becomes 4,4,71,21, so the
        ' fill below (Width+1, Height+1) covers exactly the area inside the innermost frame line.
        Me.DrawFrame(e.Graphics, Rec)

        e.Graphics.FillRectangle(Back, Rec.X, Rec.Y, Rec.Width + 1, Rec.Height + 1)
        e.Graphics.DrawString(Me.Text, Me.Font, Fro, RecT, m_sf)

        Back.Dispose()
        Fro.Dispose()
        m_sf.Dispose()

    End Sub

    ''' <summary>
    ''' Because r is ByRef, each InnerRec step shrinks the caller's rectangle, and on return it
    ''' marks the area inside the frame.
    ''' </summary>
    Private Sub DrawFrame(ByVal g As Graphics, ByRef r As Rectangle)

        Dim pen As Pen

        If Me.Enabled Then
            pen = New Pen(SystemColors.ControlText)
        Else
            pen = New Pen(SystemColors.GrayText)
        End If

        g.DrawRectangle(pen, r)
        pen.Dispose()

        If Draw3D Then
            InnerRec(r)

            Dim pt As Pen

            ' While pressed, the light and dark pens swap, so the bevel looks sunken instead of
            ' raised.
            If m_pressed Then
                pt = New Pen(SystemColors.ControlLight)
                pen = New Pen(SystemColors.ControlDarkDark)
            Else
                pen = New Pen(SystemColors.ControlLight)
                pt = New Pen(SystemColors.ControlDarkDark)
            End If

            DrawFrame3D(g, r, pen, pt)

            pen.Dispose()
            pt.Dispose()

            InnerRec(r)

            If m_pressed Then
                pt = New Pen(SystemColors.ControlLightLight)
                pen = New Pen(SystemColors.ControlDark)
            Else
                pen = New Pen(SystemColors.ControlLightLight)
                pt = New Pen(SystemColors.ControlDark)
            End If

            DrawFrame3D(g, r, pen, pt)

            pen.Dispose()
            pt.Dispose()
        End If

        InnerRec(r)
        pen = New Pen(SystemColors.Control)
        g.DrawRectangle(pen, r)

        pen.Dispose()

        InnerRec(r)

    End Sub

    ''' <summary>
    ''' Moves each edge in by one pixel, for example 1,1,77,27 becomes 2,2,75,25.
    ''' </summary>
    Private Sub InnerRec(ByRef rec As Rectangle)
        rec.X += 1
        rec.Y += 1
        rec.Width -= 2
        rec.Height -= 2
    End Sub

    Private Sub DrawFrame3D(ByVal g As Graphics, ByVal r As Rectangle, ByVal top As Pen, ByVal bottom As Pen)

        ' The right and bottom coordinates match the outline that DrawRectangle draws for the same
        ' rectangle.
        Dim xr As Integer = r.X + r.Width
        Dim yb As Integer = r.Y + r.Height

        g.DrawLine(top, r.X, r.Y, xr, r.Y)
        g.DrawLine(top, r.X, r.Y, r.X, yb)
        g.DrawLine(bottom, xr, r.Y, xr, yb)
        g.DrawLine(bottom, r.X, yb, xr, yb)

    End Sub

    Public Event MyKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter is handled here and never reaches MyKeyDown. For other keys, a MyKeyDown handler
        ' that sets Handled prevents the base OnKeyDown from running.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            OnClick(e)
        Else
            RaiseEvent MyKeyDown(Me, e)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End If
    End Sub

    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        ' Refresh paints right away, so the sunken frame is visible while the Click handlers run.
        ' Invalidate then repaints it raised.
        m_pressed = True
        Me.Refresh()
        MyBase.OnClick(e)
        m_pressed = False
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' A disabled button cannot take focus, so it passes the key through OnKeyDown. Its MyKeyDown
    ''' handler can then send focus to the next button.
    ''' </summary>
    Public Sub MoveTo(ByVal e As KeyEventArgs)
        If Me.Enabled Then
            Me.Focus()
        Else
            OnKeyDown(e)
        End If
    End Sub

    ''' <summary>
    ''' Repaints so the text and frame switch between normal and GrayText colours.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub

End Class
