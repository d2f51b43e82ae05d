''' <summary>
''' A tab control that draws its own tab headers, ignores clicks on disabled pages, and passes key
''' and show/hide notifications to TabPageEx pages. OnPaint calls the DrawItem handler for each
''' unselected tab, then draws the page body, then draws the selected tab last so it sits on top.
''' The mouse handlers keep HotTab up to date, and HotTab repaints only the tab rectangles that
''' changed. Selection and visibility changes raise PageHide before PageShow on the affected pages,
''' and ArrowKeys chooses between sending keys to the current page and stepping to the nearest
''' enabled tab. Each TabPageEx reports its own Enabled changes back through TabEnabled.
''' </summary>
Friend Class TabControlEx
    Inherits TabControl

    Const WM_LBUTTONDOWN As Integer = &H201
    Public ArrowKeys As Boolean = True

    Public Sub New()
        ' Owner drawing raises DrawItem for each tab. With visual styles, UserPaint also routes
        ' the whole surface through OnPaint below, which calls the same handler.
        Me.DrawMode = TabDrawMode.OwnerDrawFixed
        If Application.RenderWithVisualStyles AndAlso TabRenderer.IsSupported Then
            Me.SetStyle(ControlStyles.UserPaint, True)
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_LBUTTONDOWN Then
            ' LParam carries the client x in its low 16 bits and y in its high 16 bits, and this
            ' Point constructor splits them the same way.
            Dim pos As Point = New Point(m.LParam.ToInt32())
            For i As Integer = 0 To Me.TabPages.Count - 1
                If GetTabRect(i).Contains(pos) Then
                    ' Swallowing the message keeps the base control from ever seeing a click on a
                    ' disabled tab, so the selection cannot move there. Clicks outside every tab
                    ' fall through to the final base call.
                    If Not Me.TabPages(i).Enabled Then
                        Exit Sub
                    End If
                    MyBase.WndProc(m)
                    Exit Sub
                End If
            Next
        End If
        MyBase.WndProc(m)
    End Sub
    Protected Overrides Sub OnKeyDown(ByVal ke As System.Windows.Forms.KeyEventArgs)
        If Me.ArrowKeys Then
            Dim tp As TabPageEx = Nothing
            ' This fails when nothing is selected (index -1) or when the page is not a TabPageEx.
            ' Only then does the base handler, and with it the control's own KeyDown event, run.
            Try
                tp = Me.TabPages(Me.SelectedIndex)
            Catch r As Exception
                MyBase.OnKeyDown(ke)
            End Try
            If tp IsNot Nothing Then tp.InvokeKeyDown(ke)
        Else
            Dim currentTabIndex As Integer = Me.SelectedIndex
            If ke.KeyCode = Keys.Left Then
                ' The tab moves unless Alt is held without Ctrl. For example, Alt+Left does
                ' nothing, while Ctrl+Alt+Left and plain Left both move.
                If Not ke.Alt OrElse ke.Control Then
                    ' The search walks down to the nearest enabled page and skips disabled ones.
                    ' If none is found, the selection stays where it is, but the key is still
                    ' marked handled.
                    For i As Integer = currentTabIndex - 1 To 0 Step -1
                        If Me.TabPages(i).Enabled Then
                            Me.SelectedIndex = i
                            Exit For
                        End If
                    Next
                    ke.Handled = True
                End If
            End If
            If ke.KeyCode = Keys.Right Then
                If Not ke.Alt OrElse ke.Control Then
                    For i As Integer = currentTabIndex + 1 To Me.TabPages.Count - 1
                        If Me.TabPages(i).Enabled Then
                            Me.SelectedIndex = i
                            Exit For
                        End If
                    Next
                    ke.Handled = True
                End If
            End If
            MyBase.OnKeyDown(ke)
        End If
    End Sub

    ''' <summary>
    ''' This is the default property, so Me(i) elsewhere reads it. An index out of range reads as
    ''' False instead of throwing, and writes to such an index are dropped.
    ''' </summary>
    Default Public Property TabEnabled(ByVal Index As Integer) As Boolean
        Get
            Try
                Return Me.TabPages(Index).Enabled
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If Me.TabPages(Index).Enabled <> Value Then
                    Me.TabPages(Index).Enabled = Value
                End If
                ' The control repaints even when the value was already equal, because DrawItem
                ' picks the disabled style from the page's Enabled.
                Me.Invalidate()
            Catch ex As Exception
            End Try
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim bottom As Integer = 0
        If Me.TabCount > 0 Then bottom = Me.GetTabRect(0).Bottom
        For i As Integer = 0 To Me.TabCount - 1

            If i <> Me.SelectedIndex Then
                If e.ClipRectangle.IntersectsWith(Me.GetTabRect(i)) Then
                    TabControlEx_DrawItem(Me, New DrawItemEventArgs(e.Graphics, Font, Me.GetTabRect(i), i, DrawItemState.None))
                End If
            End If
            ' bottom ends as the lowest edge of any tab row. For example, with row bottoms 20 and
            ' 40 it becomes 40, and after the decrement the body starts at y=39, overlapping the
            ' tabs by one pixel.
            If Me.GetTabRect(i).Bottom > bottom Then bottom = Me.GetTabRect(i).Bottom
        Next
        bottom -= 1
        Dim PaintRect As Rectangle = New Rectangle(0, bottom, Me.Width, Me.Height - bottom)
        If e.ClipRectangle.IntersectsWith(PaintRect) Then
            Windows.Forms.TabRenderer.DrawTabPage(e.Graphics, PaintRect)
        End If
        ' The selected tab is drawn after the body so its enlarged rectangle covers the body's top
        ' border.
        If Me.SelectedIndex >= 0 AndAlso e.ClipRectangle.IntersectsWith(Me.GetSelTabRect) Then
            TabControlEx_DrawItem(Me, New DrawItemEventArgs(e.Graphics, Font, Me.GetTabRect(Me.SelectedIndex), Me.SelectedIndex, DrawItemState.None))
        End If
    End Sub
    ''' <summary>
    ''' The selected tab grows 2 px on each side and 2 px upward, while its bottom stays put. For
    ''' example, (10,2,80,20) inflates to (8,1,84,22), and the shift makes it (8,0,84,22).
    ''' </summary>
    Private Function GetSelTabRect() As Rectangle
        Dim ret As Rectangle = Me.GetTabRect(Me.SelectedIndex)
        ret.Inflate(2, 1)
        ret.Y -= 1
        Return ret
    End Function
    Private Sub TabControlEx_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles MyBase.DrawItem
        Dim rct As Rectangle = e.Bounds

        ' The text box is 5 px wider on each side than the tab and sits 1 px lower, so centred
        ' captions are not clipped by the tab's edge padding.
        Dim rctxx As RectangleF = New RectangleF(e.Bounds.X - 5, e.Bounds.Y + 1, e.Bounds.Width + 10, e.Bounds.Height + 1)
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' Without visual styles, no renderer paints a background, so the page's BackColor fills
        ' the tab. Each brush taken from GetBrush is given back through UnGetBrush after use.
        If Not Application.RenderWithVisualStyles OrElse Not TabRenderer.IsSupported Then
            Dim b As Brush = GetBrush(Me.TabPages(e.Index).BackColor)
            e.Graphics.FillRectangle(b, rct)
            UnGetBrush(b)
        End If
        ' A tab is drawn as enabled only when both the page and the whole control are enabled.
        ' Otherwise the disabled branch below draws it with greyed text.
        If Me.TabPages(e.Index).Enabled AndAlso Me.Enabled Then
            If Application.RenderWithVisualStyles AndAlso TabRenderer.IsSupported Then
                If Me.SelectedIndex = e.Index Then
                    rct = Me.GetSelTabRect
                    ' The caption moves up 2 px along with the raised selected tab.
                    rctxx.Y -= 2
                End If

                ' Tabs touching the left edge, or within 2 px of the right edge, use the edge
                ' variants of the tab element so their outer border is drawn. Tabs in between go
                ' through TabRenderer.
                If rct.Left <= 1 OrElse Me.ClientRectangle.Right - rct.Right <= 2 Then
                    Dim tp As VisualStyles.VisualStyleRenderer = New VisualStyles.VisualStyleRenderer(VisualStyles.VisualStyleElement.Tab.TopTabItem.Normal)
                    If Me.SelectedIndex = e.Index Then
                        If rct.Left <= 1 Then
                            tp.SetParameters(VisualStyles.VisualStyleElement.Tab.TopTabItemLeftEdge.Pressed)
                        Else
                            ' This trims the tab to end at ClientRectangle.Right. For example,
                            ' Right 205 against 200 takes 5 px off the width.
                            rct.Width -= rct.Right - Me.ClientRectangle.Right
                            tp.SetParameters(VisualStyles.VisualStyleElement.Tab.TopTabItemRightEdge.Pressed)
                        End If
                    ElseIf Me.HotTrack AndAlso e.Index = Me.HotTab Then
                        If rct.Left <= 1 Then
                            tp.SetParameters(VisualStyles.VisualStyleElement.Tab.TabItemLeftEdge.Hot)
                        Else
                            rct.Width -= rct.Right - Me.ClientRectangle.Right
                            tp.SetParameters(VisualStyles.VisualStyleElement.Tab.TopTabItemRightEdge.Hot)
                        End If
                    Else
                        If rct.Left <= 1 Then
                            tp.SetParameters(VisualStyles.VisualStyleElement.Tab.TopTabItemLeftEdge.Normal)
                        Else
                            rct.Width -= rct.Right - Me.ClientRectangle.Right
                            tp.SetParameters(VisualStyles.VisualStyleElement.Tab.TopTabItemRightEdge.Normal)
                        End If
                    End If
                    tp.DrawBackground(e.Graphics, rct)
                    ' The focus rectangle is inset 4 px so it stays inside the tab's border.
                    If Me.Focused AndAlso e.Index = Me.SelectedIndex Then
                        rct.Inflate(-4, -4)
                        ControlPaint.DrawFocusRectangle(e.Graphics, rct)
                    End If
                Else
                    If Me.SelectedIndex = e.Index Then
                        TabRenderer.DrawTabItem(e.Graphics, rct, Me.Focused AndAlso e.Index = Me.SelectedIndex, VisualStyles.TabItemState.Selected)
                    ElseIf Me.HotTrack AndAlso e.Index = Me.HotTab Then
                        TabRenderer.DrawTabItem(e.Graphics, rct, Me.Focused AndAlso e.Index = Me.SelectedIndex, VisualStyles.TabItemState.Hot)
                    Else
                        TabRenderer.DrawTabItem(e.Graphics, rct, Me.Focused AndAlso e.Index = Me.SelectedIndex, VisualStyles.TabItemState.Normal)
                    End If
                End If
            End If
            Dim b1 As Brush = GetBrush(Me.TabPages(e.Index).ForeColor)
            e.Graphics.DrawString(Me.TabPages(e.Index).Text.Trim, e.Font, b1, rctxx, sf)
            UnGetBrush(b1)
        Else
            If Application.RenderWithVisualStyles AndAlso TabRenderer.IsSupported Then
                If Me.SelectedIndex = e.Index Then
                    rct = Me.GetSelTabRect
                    rctxx.Y -= 2
                End If
                ' Disabled tabs use the same edge rules as enabled ones, but the right edge here
                ' is measured against Bounds, not ClientRectangle.
                If rct.Left <= 1 Then
                    Dim tp As VisualStyles.VisualStyleRenderer = New VisualStyles.VisualStyleRenderer(VisualStyles.VisualStyleElement.Tab.TopTabItemLeftEdge.Disabled)
                    tp.DrawBackground(e.Graphics, rct)
                    If Me.Focused AndAlso e.Index = Me.SelectedIndex Then
                        rct.Inflate(-4, -4)
                        ControlPaint.DrawFocusRectangle(e.Graphics, rct)
                    End If
                Else
                    If Me.Bounds.Right - rct.Right <= 2 Then
                        rct.Width -= rct.Right - Me.Bounds.Right
                        Dim tp As VisualStyles.VisualStyleRenderer = New VisualStyles.VisualStyleRenderer(VisualStyles.VisualStyleElement.Tab.TopTabItemRightEdge.Disabled)

                        tp.DrawBackground(e.Graphics, rct)
                        If Me.Focused AndAlso e.Index = Me.SelectedIndex Then
                            rct.Inflate(-4, -4)
                            ControlPaint.DrawFocusRectangle(e.Graphics, rct)
                        End If
                    Else
                        TabRenderer.DrawTabItem(e.Graphics, e.Bounds, Me.Focused AndAlso e.Index = Me.SelectedIndex, VisualStyles.TabItemState.Disabled)
                    End If
                End If
            End If
            ' DrawStringDisabled derives the greyed text colours from the page's BackColor.
            ControlPaint.DrawStringDisabled(e.Graphics, TabPages(e.Index).Text.Trim(), e.Font, TabPages(e.Index).BackColor, rctxx, sf)
        End If
        sf.Dispose()
        If Me.TabPages(e.Index).Focused Then
            Dim t As Boolean = Me.Focused
        End If
    End Sub
    Private Sub InitializeComponent()
        Me.Padding = New Point(12, 3)
    End Sub
    ''' <summary>
    ''' -1 means no tab is under the pointer.
    ''' </summary>
    Private m_hotTab As Integer = -1
    Protected Property HotTab() As Integer
        Get
            Return m_hotTab
        End Get
        Set(ByVal value As Integer)
            ' Tabs that are disabled or out of range never become hot, so they never get the hover
            ' look.
            If Not Me(value) Then value = -1
            If value <> m_hotTab Then
                ' Only the old and new tab rectangles are invalidated. For example, moving the
                ' pointer from tab 1 to tab 2 repaints just those two tabs.
                If m_hotTab > -1 Then
                    Dim Prev As Integer = m_hotTab
                    m_hotTab = -1
                    Invalidate(GetTabRect(Prev))
                End If
                If value > -1 Then
                    m_hotTab = value
                    Invalidate(GetTabRect(value))
                End If
            End If
        End Set
    End Property

    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseMove(e)
        For i As Integer = 0 To Me.TabCount - 1
            If Me.GetTabRect(i).Contains(e.Location) Then Me.HotTab = i : Exit Sub
        Next
        Me.HotTab = -1
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        MyBase.OnMouseEnter(e)
        For i As Integer = 0 To Me.TabCount - 1
            ' EventArgs carries no position here, so the screen position of the cursor is
            ' converted to client coordinates.
            If Me.GetTabRect(i).Contains(Me.PointToClient(Control.MousePosition)) Then Me.HotTab = i : Exit Sub
        Next
        Me.HotTab = -1
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        MyBase.OnMouseLeave(e)
        Me.HotTab = -1
    End Sub
    ''' <summary>
    ''' oldindex starts at 0, so the first change of selection tries to hide page 0.
    ''' </summary>
    Private oldindex As Integer
    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        MyBase.OnSelectedIndexChanged(e)
        If oldindex <> Me.SelectedIndex Then
            Dim old As TabPageEx = Nothing
            Try
                ' A missing index or a page that is not a TabPageEx throws here. The throw is
                ' swallowed, so no PageHide is raised for it.
                old = Me.TabPages(oldindex)
            Catch ex As Exception
            End Try
            If old IsNot Nothing Then old.InvokePageHide()
            ' PageHide on the old page is raised before PageShow on the new one.
            oldindex = Me.SelectedIndex
            Dim tp As TabPageEx = Nothing
            Try
                tp = Me.TabPages(oldindex)
            Catch ex As Exception
            End Try
            If tp IsNot Nothing Then tp.InvokePageShow()
        End If
    End Sub
    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)
        ' Showing or hiding the control is passed on to the selected page as PageShow or PageHide.
        If Visible Then
            Dim old As TabPageEx = Nothing
            Try
                old = Me.TabPages(Me.SelectedIndex)
            Catch ex As Exception
            End Try
            If old IsNot Nothing Then old.InvokePageShow()
        Else
            Dim tp As TabPageEx = Nothing
            Try
                tp = Me.TabPages(Me.SelectedIndex)
            Catch ex As Exception
            End Try
            If tp IsNot Nothing Then tp.InvokePageHide()
        End If
    End Sub
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Me.ArrowKeys Then
            ' This Try also wraps the page's own key handling, so an exception thrown there makes
            ' the base handler run as well.
            Try
                Dim tp As TabPageEx = Me.TabPages(Me.SelectedIndex)
                tp.InvokeKeyPress(e)
            Catch ex As Exception
                MyBase.OnKeyPress(e)
            End Try
        Else
            MyBase.OnKeyPress(e)
        End If
    End Sub

    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.ArrowKeys Then
            Try
                Dim tp As TabPageEx = Me.TabPages(Me.SelectedIndex)
                tp.InvokeKeyUp(e)
            Catch ex As Exception
                MyBase.OnKeyUp(e)
            End Try
        Else
            MyBase.OnKeyUp(e)
        End If
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ' DrawItem checks Me.Enabled, so every tab must repaint when it changes.
        Me.Invalidate()
    End Sub
End Class


''' <summary>
''' A tab page that exposes show/hide events and public wrappers around its protected key handlers,
''' so TabControlEx can route keys and notifications to it.
''' </summary>
Friend Class TabPageEx
    Inherits TabPage

#Region "Events"
    Public Event PageShow(ByVal sender As Object, ByVal e As EventArgs)
    Public Event PageHide(ByVal sender As Object, ByVal e As EventArgs)
#End Region

#Region "Event Invokers"
    Public Sub InvokePageShow()
        RaiseEvent PageShow(Me, New EventArgs)
    End Sub
    Public Sub InvokePageHide()
        RaiseEvent PageHide(Me, New EventArgs)
    End Sub
    Public Sub InvokeKeyDown(ByVal e As KeyEventArgs)
        Me.OnKeyDown(e)
    End Sub
    Public Sub InvokeKeyUp(ByVal e As KeyEventArgs)
        Me.OnKeyUp(e)
    End Sub
    Public Sub InvokeKeyPress(ByVal e As KeyPressEventArgs)
        Me.OnKeyPress(e)
    End Sub
#End Region

    Private Sub InitializeComponent()

    End Sub
    ''' <summary>
    ''' lck guards against re-entry if writing TabEnabled raises this handler again for the same
    ''' page.
    ''' </summary>
    Private lck As Boolean
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        If lck Then Exit Sub

        lck = True
        ' While IsClosing is True, the base handler is skipped, so EnabledChanged is not raised.
        If Not IsClosing Then
            MyBase.OnEnabledChanged(e)
            Try
                ' Writing TabEnabled makes the parent repaint the header in its new enabled state.
                ' An error from a parent that is missing or is not a TabControlEx is swallowed.
                With DirectCast(Me.Parent, TabControlEx)
                    .TabEnabled(.TabPages.IndexOf(Me)) = Me.Enabled
                End With
            Catch tex As Exception
            End Try
        End If
        lck = False
    End Sub
End Class
