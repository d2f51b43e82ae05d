''' <summary>
''' A text column for status values. It formats each cell's byte value with StatusToString and
''' parses edited text back with StringToStatus. The column keeps a WithEvents reference to the grid
''' that currently owns it, so its RowPrePaint handler can style whole rows. When ShowNonScan is on
''' and the row's value in this column is at or above Status.NonScanable, the row takes the shared
''' style from Globals.StatusToCellStyle; otherwise any row-level style is removed.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> _
Public Class DataGridViewStatusTextColumn
    Inherits System.Windows.Forms.DataGridViewTextBoxColumn

    Protected WithEvents m_dg As DataGridView

    Private Sub InitializeComponent()

    End Sub

    Sub New()
        InitializeComponent()
        CellTemplate = New DataGridViewStatusTextCell()
    End Sub

    Protected Overrides Sub OnDataGridViewChanged()
        MyBase.OnDataGridViewChanged()

        ' Assigning m_dg hooks RowPrePaint on the new grid and unhooks it from the old one, so
        ' only the owning grid's rows are styled.
        If MyBase.DataGridView Is Nothing Then
            m_dg = Nothing
        Else
            m_dg = MyBase.DataGridView
        End If
    End Sub

    Public Overrides Function Clone() As Object
        Dim column As DataGridViewStatusTextColumn = CType(MyBase.Clone(), DataGridViewStatusTextColumn)
        ' The base Clone copies only the standard column properties, so ShowNonScan is copied here
        ' to carry over to the clone.
        column.m_showNS = m_showNS
        Return column
    End Function


#Region "Status Info"

    Private m_showNS As Boolean = True

    Public Property ShowNonScan() As Boolean
        Get
            Return m_showNS
        End Get
        Set(ByVal value As Boolean)
            m_showNS = value
        End Set
    End Property

    Private Sub m_dg_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles m_dg.RowPrePaint
        If e.RowIndex < 0 OrElse e.RowIndex >= m_dg.Rows.Count Then
            Return
        End If
        Dim r As DataGridViewRow = m_dg.Rows(e.RowIndex)

        If m_showNS AndAlso r.Cells(MyBase.Name).Value >= Status.NonScanable Then
            ' The reference check avoids assigning the same style again on every paint.
            If r.DefaultCellStyle IsNot Globals.StatusToCellStyle(Status.NonScanable) Then
                r.DefaultCellStyle = Globals.StatusToCellStyle(Status.NonScanable)
            End If

        ElseIf r.HasDefaultCellStyle Then
            r.DefaultCellStyle = Nothing
        End If

        r = Nothing
    End Sub

#End Region
    Public Class DataGridViewStatusTextCell
        Inherits DataGridViewTextBoxCell

        Public Sub New()
            MyBase.New()
        End Sub


        Public Overrides Function Clone() As Object
            Return CType(MyBase.Clone(), DataGridViewStatusTextCell)
        End Function

        Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, _
        ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter, _
        ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object

            Return StatusToString(CByte(value), Style.NullValue)

        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, _
            ByVal cellStyle As DataGridViewCellStyle, _
            ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, _
            ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object

            Try
                ' Text that StringToStatus cannot convert gives Nothing instead of an exception.
                Return StringToStatus(formattedValue)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

    End Class
End Class
