' Provides a DataGridView button column whose cells draw a scaled image, can be disabled per row
' and show a pushed look while a click is handled. The column keeps the grid in dgv, so a content
' click in its own column goes through OnButtonPressed, which sets the cell's Pressed flag, raises
' ButtonPressed with the row index, then clears the flag. Image and Enabled live on each
' ImageButtonCell and are read by its Paint override. Changes to these values repaint through the
' grid, either per cell or for the whole column.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Threading

Public Class ImageButtonColumn
    Inherits DataGridViewButtonColumn

    ''' <summary>
    ''' Reassigned in OnDataGridViewChanged, so the Handles clauses below follow the column into
    ''' whichever grid holds it and detach when it is removed.
    ''' </summary>
    Private WithEvents dgv As DataGridView

    Event ButtonPressed(ByVal row As Integer)

    ''' <summary>
    ''' One tooltip text shared by every cell of the column; Clone copies it through ButtonToolTip.
    ''' </summary>
    Dim m_btt As String = String.Empty

    Public Sub New()
        Me.CellTemplate = New ImageButtonCell()
    End Sub
    ''' <summary>
    ''' The grid copies columns through Clone, so the image and tooltip, which the base clone does
    ''' not know, are copied here by hand.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim dataGridViewColumn As ImageButtonColumn = CType(MyBase.Clone(), ImageButtonColumn)
        dataGridViewColumn.Image = Me.Image
        dataGridViewColumn.ButtonToolTip = Me.ButtonToolTip
        Return dataGridViewColumn
    End Function

#Region "Properties"
    <Category("Appearance")> _
    <Description("Image on the Button")> _
    <DefaultValue(GetType(Image), Nothing)> _
       Public Property Image() As Image
        Get
            If Me.ImageButtonCellTemplate Is Nothing Then
                Throw New InvalidOperationException( _
                      "Operation cannot be completed because this DataGridViewColumn does not have a CellTemplate." _
                      )
            End If
            Return Me.ImageButtonCellTemplate.Image
        End Get
        Set(ByVal image As Image)
            ' CellTemplate may be set to Nothing, so both accessors guard against it before the
            ' cast in ImageButtonCellTemplate is used.
            If Me.ImageButtonCellTemplate Is Nothing Then
                Throw New InvalidOperationException( _
                      "Operation cannot be completed because this DataGridViewColumn does not have a CellTemplate." _
                      )
            End If
            ' The template only affects rows added later, so existing rows are updated one by one
            ' below and the column is then invalidated once to repaint them.
            Me.ImageButtonCellTemplate.Image = image
            Dim dataGridView As DataGridView = Me.DataGridView
            If dataGridView IsNot Nothing Then
                Dim dataGridViewRowCollection As DataGridViewRowCollection = dataGridView.Rows
                Dim rowCount As Integer = dataGridViewRowCollection.Count
                For rowIndex As Integer = 0 To rowCount - 1
                    Dim dataGridViewCell As ImageButtonCell = GetCell(rowIndex)
                    If dataGridViewCell IsNot Nothing Then
                        dataGridViewCell.SetImage(image)
                    End If
                Next
                dataGridView.InvalidateColumn(Me.Index)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the designer's ShouldSerialize naming pattern, so the image is written to designer
    ''' code only when one is set.
    ''' </summary>
    Private Function ShouldSerializeImage() As Boolean
        ' Will return False if the Image is null
        Return Not (Me.Image Is Nothing)
    End Function

    <Browsable(False)> _
      <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Only ImageButtonCell or a subclass is accepted, which keeps the CType in
            ' ImageButtonCellTemplate from failing; Nothing is let through.
            If value IsNot Nothing AndAlso Not TypeOf value Is ImageButtonCell Then
                Throw New InvalidCastException( _
                      "Value provided for CellTemplate must be of type DataGridViewNumericUpDownElements.DataGridViewNumericUpDownCell or derive from it." _
                      )
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
#End Region

    Protected Overrides Sub OnDataGridViewChanged()
        MyBase.OnDataGridViewChanged()
        dgv = Me.DataGridView
    End Sub

    Private ReadOnly Property ImageButtonCellTemplate() As ImageButtonCell
        Get
            Return CType(Me.CellTemplate, ImageButtonCell)
        End Get
    End Property

    Protected Function GetCell(ByVal row As Integer) As ImageButtonCell
        ' Indexing Rows unshares the row, so the returned cell belongs to this row alone.
        Return TryCast(Me.DataGridView.Rows(row).Cells(Me.Index), ImageButtonCell)
    End Function

    ''' <summary>
    ''' The cell is drawn pushed while the ButtonPressed handlers run and returns to normal after
    ''' they finish; disabled cells raise nothing.
    ''' </summary>
    Protected Sub OnButtonPressed(ByVal row As Integer)
        Dim sourceCell = GetCell(row)
        If sourceCell IsNot Nothing AndAlso sourceCell.Enabled Then
            sourceCell.Pressed = True
            RaiseEvent ButtonPressed(row)
            sourceCell.Pressed = False
        End If
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv.CellContentClick
        ' RowIndex is -1 for the column header, so clicks there are ignored.
        If (e.ColumnIndex = Me.Index AndAlso e.RowIndex >= 0) Then
            OnButtonPressed(e.RowIndex)
        End If
    End Sub

    Private Sub dgv_CellToolTipTextNeeded(sender As Object, e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles dgv.CellToolTipTextNeeded
        ' Only the column is checked, so the same text also applies to the header cell of this
        ' column.
        If (e.ColumnIndex = Me.Index) Then
            e.ToolTipText = m_btt
        End If
    End Sub

    <Category("Appearance")> _
    <Description("ToolTip on the Button")> _
    <DefaultValue(GetType(String), "")> _
    Public Property ButtonToolTip As String
        Get
            Return m_btt
        End Get
        Set(value As String)
            m_btt = value
        End Set
    End Property

    ''' <summary>
    ''' Default property, so a caller can write column(row) = False to disable one row's button.
    ''' GetCell throws for a row outside the grid and returns Nothing for a cell of another type, so
    ''' the getter fails in both cases.
    ''' </summary>
    Default Public Property RowEnabled(ByVal row As Integer) As Boolean
        Get
            Return GetCell(row).Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Any exception while reaching the cell is caught and dropped, so setting an invalid
            ' row changes nothing and reports nothing.
            Try
                GetCell(row).Enabled = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Class ImageButtonCell
        Inherits DataGridViewButtonCell

        Dim m_press As Boolean = False
        ''' <summary>
        ''' Cells start enabled; Paint uses this flag to choose between the normal and inactive
        ''' drawing.
        ''' </summary>
        Dim m_enabled As Boolean = True
        Dim m_i As Image
        Public Sub New()
            m_press = False
            m_i = Nothing

        End Sub

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(value As Boolean)
                ' Repaints only when the value actually changes.
                If m_enabled <> value Then
                    m_enabled = value
                    OnCommonChange()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Like the Image setter, this only stores the image without repainting; the column's Image
        ''' setter invalidates the whole column afterwards.
        ''' </summary>
        Friend Sub SetImage(i As Image)
            m_i = i
        End Sub

        Public Property Image As Image
            Get
                Return m_i
            End Get
            Set(value As Image)
                m_i = value
            End Set
        End Property

        Public Overrides Function Clone() As Object
            Dim dataGridViewCell As ImageButtonCell = CType(MyBase.Clone(), ImageButtonCell)
            dataGridViewCell.Image = Me.Image
            dataGridViewCell.Enabled = Me.Enabled
            dataGridViewCell.Pressed = Me.Pressed
            Return dataGridViewCell
        End Function

        Public Property Pressed As Boolean
            Get
                Return m_press
            End Get
            Set(value As Boolean)
                ' OnCommonChange queues a repaint, DoEvents processes it so the pushed look
                ' appears, and the 100 ms sleep keeps it visible. All of this runs on the UI
                ' thread before ButtonPressed is raised.
                m_press = value
                OnCommonChange()
                If (value) Then
                    Application.DoEvents()
                    Thread.Sleep(100)
                End If
            End Set
        End Property

        Private Sub OnCommonChange()
            If (Me.DataGridView IsNot Nothing AndAlso Not Me.DataGridView.IsDisposed AndAlso Not Me.DataGridView.Disposing) Then
                ' RowIndex -1 marks a shared or template cell that has no single row, so the whole
                ' column is repainted instead.
                If (Me.RowIndex = -1) Then
                    Me.DataGridView.InvalidateColumn(Me.ColumnIndex)
                Else
                    Me.DataGridView.UpdateCellValue(Me.ColumnIndex, Me.RowIndex)
                End If
            End If
        End Sub

        Protected Overrides Sub Paint(ByVal graphics As Graphics, _
                                      ByVal clipBounds As _
                                        Rectangle, ByVal cellBounds As Rectangle, _
                                      ByVal rowIndex As Integer, _
                                      ByVal elementState As _
                                        DataGridViewElementStates, ByVal value As _
                                        Object, ByVal formattedValue As Object, _
                                      ByVal errorText As String, _
                                        ByVal cellStyle As _
                                        DataGridViewCellStyle, _
                                      ByVal advancedBorderStyle As _
                                        DataGridViewAdvancedBorderStyle, _
                                        ByVal paintParts As _
                                        DataGridViewPaintParts)

            If ((paintParts And DataGridViewPaintParts.Border) =
                            DataGridViewPaintParts.Border) Then
                Me.PaintBorder(graphics, clipBounds, cellBounds, cellStyle,
                                advancedBorderStyle)
            End If

            ' buttonCell is the cell without its borders and holds the button face; buttonArea is
            ' inset a further 2 px on the top and left and 4 px on the bottom and right, and holds
            ' the image.
            Dim borderWidths As Rectangle = Me.BorderWidths(advancedBorderStyle)
            Dim buttonCell As Rectangle = cellBounds
            buttonCell.X += borderWidths.X
            buttonCell.Y += borderWidths.Y
            buttonCell.Height -= borderWidths.Height
            buttonCell.Width -= borderWidths.Width
            Dim buttonArea As Rectangle = buttonCell
            buttonArea.X += 2
            buttonArea.Y += 2
            buttonArea.Width -= 6
            buttonArea.Height -= 6
            If Not (m_i Is Nothing) Then

                Dim size As Size = m_i.Size
                ' Zero-sized images skip scaling, which would divide by zero. Aspect ratio is
                ' kept: a 64x32 image in a 40x20 area gets height 32*40\64 = 20 and width 40,
                ' which then passes the height check.
                If (m_i.Width <> 0 And m_i.Height <> 0) Then
                    If (size.Width > buttonArea.Width) Then
                        size.Height *= buttonArea.Width
                        size.Height \= size.Width
                        size.Width = buttonArea.Width
                    End If
                    If (size.Height > buttonArea.Height) Then
                        size.Width *= buttonArea.Height
                        size.Width \= size.Height
                        size.Height = buttonArea.Height
                    End If
                End If
                ' Centres the image and shifts it 2 px up and 3 px right. For a 16x16 image in a
                ' 40x20 area, Y moves by (20-16)\2-2 = 0 and X by (40-16)\2+3 = 15.
                buttonArea.Y += ((buttonArea.Height - size.Height) \ 2 - 2)
                buttonArea.Height = size.Height
                buttonArea.X += ((buttonArea.Width - size.Width) \ 2) + 3
                buttonArea.Width = size.Width
            End If
            If (m_enabled) Then
                If (m_press) Then
                    ControlPaint.DrawButton(graphics, buttonCell, ButtonState.Pushed)
                Else
                    ControlPaint.DrawButton(graphics, buttonCell, ButtonState.Normal)
                End If
                If Not (m_i Is Nothing) Then
                    graphics.DrawImage(m_i, buttonArea)
                End If
            Else
                ControlPaint.DrawButton(graphics, buttonCell, ButtonState.Inactive)
                If Not (m_i Is Nothing) Then
                    ' DrawImageDisabled draws at the image's own size, so a scaled image is first
                    ' drawn into a bitmap of the target size and that bitmap is drawn greyed.
                    If (m_i.Size = buttonArea.Size) Then
                        ControlPaint.DrawImageDisabled(graphics, m_i, buttonArea.X, buttonArea.Y, cellStyle.BackColor)
                    Else
                        Using img As Bitmap = New Bitmap(buttonArea.Width, buttonArea.Height)
                            Using loGraph As Graphics = Graphics.FromImage(img)
                                loGraph.DrawImage(m_i, 0, 0, buttonArea.Width, buttonArea.Height)
                                ControlPaint.DrawImageDisabled(graphics, CType(img, Image), buttonArea.X, buttonArea.Y, cellStyle.BackColor)
                            End Using
                        End Using
                    End If
                End If
            End If
        End Sub
    End Class
End Class
