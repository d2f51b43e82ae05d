''' <summary>
''' Colors grid cells by the Status in this column: on each cell paint, a cell in a listed color
''' column gets the style StatusToCellStyle maps from its row's Status, or loses its own style when
''' ShowColors is off.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> _
Public Class DataGridViewCStatusTextColumn
  Inherits DataGridViewStatusTextColumn

  Private Sub InitializeComponent()
  End Sub

  Public Sub New()
    InitializeComponent()

    Me.CellTemplate = New DataGridViewStatusTextCell()
  End Sub

  Dim m_cc() As DataGridViewColumn = New DataGridViewColumn() {}
  Dim m_showColors As Boolean = False

  Public Overrides Function Clone() As Object
    Dim b As DataGridViewCStatusTextColumn = DirectCast(MyBase.Clone(), DataGridViewCStatusTextColumn)
    ' The clone shares the same array instance, so later element changes show in both columns.
    b.m_cc = Me.m_cc
    b.m_showColors = Me.m_showColors
    Return b
  End Function

  Public Property ColorColumns() As DataGridViewColumn()
    Get
      Return m_cc
    End Get
    Set(ByVal value As System.Windows.Forms.DataGridViewColumn())
      m_cc = value
    End Set
  End Property

  Public Property ShowColors() As Boolean
    Get
      Return m_showColors
    End Get
    Set(ByVal value As Boolean)
      m_showColors = value
    End Set
  End Property

  Private Sub m_dg_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles m_dg.CellPainting
    If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
    If e.RowIndex >= m_dg.Rows.Count Then Return
    ' Nothing colors every column, while the default empty array matches none, so nothing is
    ' colored until ColorColumns is set.
    If Not (m_cc Is Nothing) AndAlso Array.IndexOf(m_cc, m_dg.Columns(e.ColumnIndex)) = -1 Then Return
    If Me.ShowColors Then
      Dim stv As Status = CType(m_dg.Rows(e.RowIndex).Cells(Me.Name).Value, Status)
      ' Compares by reference, so the style is assigned only when the mapped style object differs
      ' from the current one.
      If Not (m_dg.Rows(e.RowIndex).Cells(e.ColumnIndex).Style Is StatusToCellStyle(stv)) Then
        m_dg.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = StatusToCellStyle(stv)
      End If
    Else
      If m_dg.Rows(e.RowIndex).Cells(e.ColumnIndex).HasStyle Then
        m_dg.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = Nothing
      End If
    End If
  End Sub

End Class
