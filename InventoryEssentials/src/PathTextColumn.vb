' Supplies a DataGridView column whose text cells paint their own content, so that a single-line
' value too long for the cell is shortened with a path ellipsis that keeps its start and end
' visible. The column installs a PathTextCell as its template and rejects any other cell type.
' When painting, the cell draws the border, background, focus cue, text and error icon in that
' order. It shrinks one content rectangle by the borders, the padding and a small vertical offset.
' ComputeTextFormatFlagsForCellStyleAlignment turns the style's alignment and wrap mode, plus the
' grid's right-to-left setting, into the TextRenderer flags used for the text.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports System.ComponentModel


Public Class PathTextColumn
    Inherits DataGridViewTextBoxColumn
    

    Public Sub New()
        ' The grid clones this template for new rows, so every cell added to the column paints
        ' through PathTextCell.
        Me.CellTemplate = New PathTextCell()
    End Sub 'New

        Public Overrides Property CellTemplate() As DataGridViewCell
            Get
                Return MyBase.CellTemplate
            End Get
            Set(ByVal value As DataGridViewCell)
                ' Ensure that the cell used for the template is a PathTextCell.
                Dim pathCell As PathTextCell = TryCast(value, PathTextCell)
                ' A Nothing value passes this check and is stored as is; only a non-null cell of
                ' another type raises the exception.
                If (Not (value) Is Nothing) AndAlso pathCell Is Nothing Then
                    Throw New InvalidCastException("Value provided for CellTemplate must be of type PathTextCell or derive from it.")
                End If
                MyBase.CellTemplate = value
            End Set
        End Property 'CellTemplate


    ' PathTextCell represents the hosting cell for the cells contained in any PathTextColumn.
    Public Class PathTextCell
        Inherits DataGridViewTextBoxCell

        ''' <summary>
        ''' True when any bit of part is set in parts, so each paint step runs only if the grid
        ''' requested it.
        ''' </summary>
        Private Overloads ReadOnly Property DoPaintPart(ByVal parts As DataGridViewPaintParts, ByVal part As DataGridViewPaintParts) As Boolean
            Get
                Return (((parts) And part) <> 0)
            End Get
        End Property

        ''' <summary>
        ''' Left alignments gain Right under right-to-left and right alignments gain Right
        ''' otherwise, which mirrors them; centred alignments are not mirrored. For example,
        ''' MiddleRight with rightToLeft False and wrapMode False gives VerticalCenter, Right,
        ''' SingleLine, NoPrefix and PreserveGraphicsClipping. With rightToLeft True it drops Right
        ''' and adds RightToLeft. Alignments not listed fall back to centred both ways.
        ''' </summary>
        Friend Shared Function ComputeTextFormatFlagsForCellStyleAlignment(ByVal rightToLeft As Boolean, ByVal alignment As DataGridViewContentAlignment, ByVal wrapMode As DataGridViewTriState) As TextFormatFlags
            Dim flags As TextFormatFlags
            Select Case alignment
                Case DataGridViewContentAlignment.TopLeft
                    flags = TextFormatFlags.Default
                    If Not rightToLeft Then
                        flags = flags
                    Else
                        flags = flags Or TextFormatFlags.Right
                    End If
                Case DataGridViewContentAlignment.TopCenter
                flags = TextFormatFlags.HorizontalCenter
            Case DataGridViewContentAlignment.TopRight
                    flags = TextFormatFlags.Default
                    If Not rightToLeft Then
                        flags = flags Or TextFormatFlags.Right
                    Else
                        flags = flags
                    End If
                Case DataGridViewContentAlignment.MiddleLeft
                    flags = TextFormatFlags.VerticalCenter
                    If rightToLeft Then
                        flags = flags Or TextFormatFlags.Right
                    Else
                        flags = flags
                    End If
                Case DataGridViewContentAlignment.MiddleCenter
                    flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
                Case DataGridViewContentAlignment.BottomCenter
                    flags = TextFormatFlags.Bottom Or TextFormatFlags.HorizontalCenter
                Case DataGridViewContentAlignment.BottomRight
                    flags = TextFormatFlags.Bottom
                    If rightToLeft Then
                        flags = flags
                    Else
                        flags = flags Or TextFormatFlags.Right
                    End If
                Case DataGridViewContentAlignment.MiddleRight
                    flags = TextFormatFlags.VerticalCenter
                    If rightToLeft Then
                        flags = flags
                    Else
                        flags = flags Or TextFormatFlags.Right
                    End If
                Case DataGridViewContentAlignment.BottomLeft
                    flags = TextFormatFlags.Bottom
                    If rightToLeft Then
                        flags = flags Or TextFormatFlags.Right
                    Else
                        flags = flags
                    End If
                Case Else
                    flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
            End Select

            ' NotSet and True both wrap words; only an explicit False keeps one line, and Paint
            ' relies on that flag to decide on the path ellipsis.
            If wrapMode = DataGridViewTriState.[False] Then
                flags = flags Or TextFormatFlags.SingleLine
            Else
                flags = flags Or TextFormatFlags.WordBreak
            End If

            ' NoPrefix shows an ampersand literally instead of as a mnemonic underline, and
            ' PreserveGraphicsClipping keeps the grid's clip region while drawing.
            flags = flags Or TextFormatFlags.NoPrefix
            flags = flags Or TextFormatFlags.PreserveGraphicsClipping

            If rightToLeft Then
                flags = flags Or TextFormatFlags.RightToLeft
            End If

            Return flags
        End Function 'ComputeTextFormatFlagsForCellStyleAlignment

        Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
            Dim backColorBrush As SolidBrush = Nothing

            If DoPaintPart(paintParts, DataGridViewPaintParts.Border) Then
                PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
            End If

            ' The content rectangle starts as the cell minus its borders; if BorderWidths reports
            ' 0 left, 0 top, 1 right and 1 bottom, a 100 by 22 cell leaves 99 by 21.
            Dim valBounds As Rectangle = cellBounds
            Dim borderRect As Rectangle = BorderWidths(advancedBorderStyle)
            valBounds.Offset(borderRect.X, borderRect.Y)
            valBounds.Width -= borderRect.Right
            valBounds.Height -= borderRect.Bottom

            Dim currentCellAddress As Point = DataGridView.CurrentCellAddress
            Dim cellCurrent As Boolean = (currentCellAddress.X = ColumnIndex AndAlso currentCellAddress.Y = rowIndex)
            Dim cellEdited As Boolean = (cellCurrent AndAlso Not (DataGridView.EditingControl Is Nothing))
            Dim cellSelected As Boolean = ((cellState And DataGridViewElementStates.Selected) <> 0)

            ' While the editor is open the plain back colour is used, so the selection colour does
            ' not surround the editing control.
            If DoPaintPart(paintParts, DataGridViewPaintParts.SelectionBackground) AndAlso cellSelected AndAlso Not cellEdited Then
                backColorBrush = New SolidBrush(cellStyle.SelectionBackColor)
            Else
                backColorBrush = New SolidBrush(cellStyle.BackColor)
            End If

            If DoPaintPart(paintParts, DataGridViewPaintParts.Background) Then
                ' Only fully opaque colours are filled here; a translucent back colour leaves the
                ' area unpainted, and an empty or negative rectangle is skipped.
                If backColorBrush.Color.A = 255 AndAlso valBounds.Width > 0 AndAlso valBounds.Height > 0 Then
                    graphics.FillRectangle(backColorBrush, valBounds)
                End If
            End If


            If cellStyle.Padding <> Padding.Empty Then
                ' Under right-to-left the right padding is the leading edge, so the rectangle
                ' moves by it instead of the left padding; both paddings still reduce the width.
                If DataGridView.RightToLeft <> RightToLeft.No Then
                    valBounds.Offset(cellStyle.Padding.Right, cellStyle.Padding.Top)
                Else
                    valBounds.Offset(cellStyle.Padding.Left, cellStyle.Padding.Top)
                End If
                valBounds.Width -= cellStyle.Padding.Horizontal
                valBounds.Height -= cellStyle.Padding.Vertical
            End If

            If cellCurrent Then
                ' The focus cue is drawn only for the current cell, not while editing, and only
                ' when the grid itself has focus.
                If Not cellEdited AndAlso DoPaintPart(paintParts, DataGridViewPaintParts.Focus) AndAlso DataGridView.Focused AndAlso valBounds.Width > 0 AndAlso valBounds.Height > 0 Then
                    ControlPaint.DrawFocusRectangle(graphics, valBounds, Color.Empty, backColorBrush.Color)
                End If
            End If

            ' The error rectangle is captured before the text offset below, so the icon position
            ' ignores that offset.
            Dim errorBounds As Rectangle = valBounds
            Dim strValue As String = TryCast(formattedValue, String)
            ' Text is not drawn during editing because the editing control shows it; a formatted
            ' value that is not a non-empty string draws nothing.
            If Not String.IsNullOrEmpty(strValue) AndAlso Not cellEdited Then
                ' The text moves down 2 pixels, or 1 when wrapping is True, and loses that offset
                ' plus 1 in height, so a 21-pixel-high area becomes 18 without wrapping or 19 with
                ' it.
                Dim yOffset As Integer = 2
                If cellStyle.WrapMode = DataGridViewTriState.[True] Then
                    yOffset -= 1
                End If
                valBounds.Offset(0, yOffset)
                valBounds.Width = valBounds.Width
                valBounds.Height -= yOffset + 1

                If valBounds.Width > 0 AndAlso valBounds.Height > 0 Then

                    Dim flags As TextFormatFlags = ComputeTextFormatFlagsForCellStyleAlignment(DataGridView.RightToLeft <> RightToLeft.No, cellStyle.Alignment, cellStyle.WrapMode)
                    If DoPaintPart(paintParts, DataGridViewPaintParts.ContentForeground) Then
                        ' The path ellipsis is added only to single-line text, so a long value
                        ' keeps its beginning and end with the middle replaced.
                        If ((flags) And TextFormatFlags.SingleLine) <> 0 Then
                            flags = System.Windows.Forms.TextFormatFlags.PathEllipsis Or flags
                        End If

                        Dim textColor As Color
                        If cellSelected Then
                            textColor = cellStyle.SelectionForeColor
                        Else
                            textColor = cellStyle.ForeColor
                        End If

                        TextRenderer.DrawText(graphics, strValue, cellStyle.Font, valBounds, textColor, flags)
                    End If
                End If
            End If

            ' Runs whether or not text was drawn, using the full cell and the padded content area
            ' to place the icon.
            If DataGridView.ShowCellErrors AndAlso DoPaintPart(paintParts, DataGridViewPaintParts.ErrorIcon) Then
                PaintErrorIcon(graphics, cellBounds, errorBounds, errorText)
            End If
            ' The brush is created on every paint and is released here once all drawing that uses
            ' its colour is done.
            If Not (backColorBrush Is Nothing) Then
                backColorBrush.Dispose()
            End If
        End Sub 'Paint
    End Class 'PathTextCell


End Class 'PathTextColumn
