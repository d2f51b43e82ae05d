' Shows one data row as a vertical list of header and value labels in the Pan table, with one
' table row per column definition. TxnItemRowViewColumnCollection keeps the column list and the
' table rows in step: each add, insert or remove changes both, then gives the column its parent so
' it can draw itself. Each TxnItemRowViewColumn finds its own labels by its position in the
' collection and fills them from the parent's Data row. It redraws when Data changes, or when its
' value or status column changes in that row's DataTable. Hidden columns get a zero-height row,
' after which the collection recomputes which visible headers TxnItemRowViewHeader paints with top
' and bottom edges.
Imports System.ComponentModel

Public Class TxnItemRowView
    Inherits UserControl

    ''' <summary>
    ''' Created in the constructor and owned for the control's lifetime; columns locate their labels
    ''' through this collection's IndexOf.
    ''' </summary>
    Private m_ColumnCollection As TxnItemRowViewColumnCollection
    Private m_data As DataRow = Nothing
    ''' <summary>
    ''' Each column that has this control as Parent handles this event through its WithEvents field
    ''' and redraws from the new row.
    ''' </summary>
    Public Event DataChanged(ByVal sender As Object, ByVal e As System.EventArgs)
#Region " Constructor "
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_ColumnCollection = New TxnItemRowViewColumnCollection(Me)

    End Sub
#End Region

#Region " Properties / Events "
    Public Property Data() As DataRow
        Get
            Return m_data
        End Get
        Set(ByVal value As DataRow)
            ' Clearing sets m_data to Nothing before DataChanged is raised, so the columns redraw
            ' empty. Setting the same row again raises nothing.
            If value Is Nothing Then
                If m_data Is Nothing Then
                    'Ignore
                Else
                    m_data = Nothing
                    OnDataChanged()
                End If
            ElseIf Not m_data Is value Then
                m_data = value
                OnDataChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Raised only from the Data setter, after m_data already holds the new value, so handlers read
    ''' the current row.
    ''' </summary>
    Protected Sub OnDataChanged()
        RaiseEvent DataChanged(Me, EventArgs.Empty)
    End Sub
#End Region

#Region " Row Manipulation "
    ''' <summary>
    ''' The table always keeps one trailing row after the item rows, so a new item row goes just
    ''' before it, at RowCount - 1.
    ''' </summary>
    Public Sub AddRow()
        InsertRow(Pan.RowCount - 1)
    End Sub
    ''' <summary>
    ''' Shifts existing cells down one row, then puts a new header label in column 0 and a value
    ''' label in column 1 at index. With three item rows and index 1, rows 2 and 1 move to 3 and 2,
    ''' so index 1 becomes free.
    ''' </summary>
    Public Sub InsertRow(ByVal index As Integer)
        Dim lbl As TxnItemRowViewHeader = New TxnItemRowViewHeader
        With lbl
            .AutoSize = True
            .Dock = DockStyle.Fill
            .FlatStyle = FlatStyle.Flat
            ' Starts as a bottom edge with no top edge; UpdateTopBottom sets the real edges once
            ' the column is in the list.
            .IsBottom = True
            .IsTop = False
            .Location = New System.Drawing.Point(0, 0)
            .Margin = New System.Windows.Forms.Padding(0)
            .Text = String.Empty
        End With
        Dim ctrl As Label = New Label
        With ctrl
            .AutoSize = True
            .BackColor = System.Drawing.SystemColors.Window
            .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            .Dock = DockStyle.Fill
            .FlatStyle = System.Windows.Forms.FlatStyle.Flat
            .ForeColor = System.Drawing.SystemColors.WindowText
            .Location = New System.Drawing.Point(53, 0)
            .Margin = New System.Windows.Forms.Padding(0)
            .Size = New System.Drawing.Size(159, 20)
            .Text = String.Empty
            .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        End With
        ' Walks from the last item row upward so that each cell moves into a row already vacated,
        ' and no two controls share a cell while moving.
        For r As Integer = m_rows - 1 To index Step -1
            For c As Integer = 0 To 1
                Dim moved As Control = Pan.GetControlFromPosition(c, r)
                If Not moved Is Nothing Then Pan.SetCellPosition(moved, New TableLayoutPanelCellPosition(c, r + 1))
            Next
        Next
        ' Item rows have a fixed height of 20; SetRowVisible later switches this between 20 and 0.
        Pan.RowStyles.Insert(index, New RowStyle(SizeType.Absolute, 20))
        Pan.RowCount += 1
        ' m_rows counts item rows only, so it stays one less than Pan.RowCount.
        m_rows += 1

        Pan.Controls.Add(lbl, 0, index)
        Pan.Controls.Add(ctrl, 1, index)
    End Sub

    ''' <summary>
    ''' Disposes both labels in the row, shifts every later row up by one and drops the row's style,
    ''' which undoes InsertRow. Cells that are already empty are skipped.
    ''' </summary>
    Public Sub RemoveRow(ByVal index As Integer)
        Dim ctrl As Control = Pan.GetControlFromPosition(0, index)
        If Not ctrl Is Nothing Then
            Pan.Controls.Remove(ctrl)
            ctrl.Dispose()
        End If
        ctrl = Pan.GetControlFromPosition(1, index)
        If Not ctrl Is Nothing Then
            Pan.Controls.Remove(ctrl)
            ctrl.Dispose()
        End If

        For r As Integer = index + 1 To m_rows - 1
            For c As Integer = 0 To 1
                ctrl = Pan.GetControlFromPosition(c, r)
                If Not ctrl Is Nothing Then Pan.SetCellPosition(ctrl, New TableLayoutPanelCellPosition(c, r - 1))
            Next
        Next
        Pan.RowStyles.RemoveAt(index)
        m_rows -= 1
        Pan.RowCount -= 1
    End Sub

    ''' <summary>
    ''' Disposes every control, then resets the table to just the trailing row and removes the
    ''' styles of the m_rows item rows.
    ''' </summary>
    Public Sub ClearPan()
        ' Goes backwards because disposing a child also removes it from Pan.Controls, which would
        ' shift the indexes of a forward loop.
        For i As Integer = Pan.Controls.Count - 1 To 0 Step -1
            Pan.Controls(i).Dispose()
        Next
        Pan.Controls.Clear()
        Pan.RowCount = 1
        ' Removes exactly m_rows styles from the front, so the style after them, which belongs to
        ' the trailing row, stays in place for ScrollPanSetSize.
        For i As Integer = m_rows - 1 To 0 Step -1
            Pan.RowStyles.RemoveAt(i)
        Next
        m_rows = 0
    End Sub

    ''' <summary>
    ''' MergableProperty(False) keeps the designer from showing this collection when several
    ''' controls are selected together.
    ''' </summary>
    <Category("Data"), MergableProperty(False)> _
    Public ReadOnly Property Items() As TxnItemRowViewColumnCollection
        Get
            Return m_ColumnCollection
        End Get
    End Property
#End Region

#Region " AutoSize "

    Private Sub TxnItemRowView_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ScrollPanSetSize()
    End Sub

    ''' <summary>
    ''' Collapses the trailing row to zero height and sizes ScrollPan to the full width. Its height
    ''' is the smaller of the client height and the rows' preferred height plus 4. With a client
    ''' height of 200 and a preferred height of 150 this gives 154; with 100 it gives 100, and
    ''' ScrollPan then has to scroll.
    ''' </summary>
    Private Sub ScrollPanSetSize()
        Pan.RowStyles.Item(Pan.RowCount - 1).Height = 0
        ScrollPan.Size = New Size(Me.ClientRectangle.Width, Me.Min(Me.ClientRectangle.Height, Pan.PreferredSize.Height + 4))
    End Sub
    Private Function Min(ByVal x1 As Integer, ByVal x2 As Integer) As Integer
        If x1 < x2 Then
            Return x1
        Else
            Return x2
        End If
    End Function

    ''' <summary>
    ''' Pan's height changes on each UpdateTopBottom, so ScrollPan is resized here as well as when
    ''' the control itself resizes.
    ''' </summary>
    Private Sub Pan_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pan.SizeChanged
        ScrollPanSetSize()
    End Sub
#End Region


    ''' <summary>
    ''' Keeps the ordered list of column definitions and mirrors every structural change into the
    ''' parent's table rows. List position equals table row, which is how each column finds its
    ''' labels.
    ''' </summary>
    Public Class TxnItemRowViewColumnCollection
        Implements IList, ICollection

        Private m_items As List(Of TxnItemRowViewColumn)
        Private m_parent As TxnItemRowView

#Region " Construction "
        Public Sub New(ByVal parent As TxnItemRowView)
            m_items = New List(Of TxnItemRowViewColumn)
            m_parent = parent
        End Sub
#End Region

#Region " IList implementations "

#Region " ICollection members "
        ''' <summary>
        ''' The target array has to be a TxnItemRowViewColumn array, because of the cast.
        ''' </summary>
        Public Sub CopyTo(ByVal array As System.Array, ByVal index As Integer) Implements ICollection.CopyTo
            m_items.CopyTo(CType(array, TxnItemRowViewColumn()), index)
        End Sub

        Public ReadOnly Property Count() As Integer Implements ICollection.Count
            Get
                Return m_items.Count
            End Get
        End Property

        Public ReadOnly Property IsSynchronized() As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property SyncRoot() As Object Implements ICollection.SyncRoot
            Get
                ' IsSynchronized is False; returning the collection itself only gives callers an
                ' object to lock on.
                Return Me
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_items.GetEnumerator
        End Function
#End Region

#Region " IList members "
        ''' <summary>
        ''' The order matters: the item is listed first and the row is created second, so by the
        ''' time HandlerAdder sets Parent, the column's Index resolves and its labels exist to be
        ''' drawn. Returns the new item's position.
        ''' </summary>
        Public Function Add(ByVal value As TxnItemRowViewColumn) As Integer
            m_items.Add(value)
            m_parent.AddRow()
            HandlerAdder(value)
            Me.UpdateTopBottom()
            Return m_items.Count - 1
        End Function
        ''' <summary>
        ''' The untyped IList entry point, used for example by designers; it rejects any other type
        ''' with an exception.
        ''' </summary>
        Private Function Add(ByVal value As Object) As Integer Implements System.Collections.IList.Add
            If TypeOf value Is TxnItemRowViewColumn Then
                Return Add(CType(value, TxnItemRowViewColumn))
            Else
                Throw New Exception("Value not a TxnItemRowViewColumn")
            End If
        End Function

        ''' <summary>
        ''' Detaches the visibility handler from every column before emptying the list and the
        ''' table.
        ''' </summary>
        Public Sub Clear() Implements System.Collections.IList.Clear
            m_items.ForEach(AddressOf Me.HandlerRemover)
            m_items.Clear()
            m_parent.ClearPan()
        End Sub
        Private Sub HandlerRemover(ByVal obj As TxnItemRowViewColumn)
            RemoveHandler obj.VisibleChanged, AddressOf ColumnVisibleChanged
        End Sub
        ''' <summary>
        ''' Setting Parent makes the column draw itself into its row. The handler is attached
        ''' afterwards, so the VisibleChanged raised during that draw is not handled here; callers
        ''' run UpdateTopBottom themselves.
        ''' </summary>
        Private Sub HandlerAdder(ByVal obj As TxnItemRowViewColumn)
            obj.Parent = m_parent
            AddHandler obj.VisibleChanged, AddressOf ColumnVisibleChanged
        End Sub
        ''' <summary>
        ''' Gives the first visible column a top edge and the last visible column a bottom edge, and
        ''' gives neither edge to the ones in between. With visibility [True, False, True, True],
        ''' item 0 gets (True, False), item 2 gets (False, False) and item 3 gets (False, True). A
        ''' single visible item gets both edges.
        ''' </summary>
        Private Sub UpdateTopBottom()
            Dim top As Boolean = True
            Dim prevIndex As Integer = -1

            For i = 0 To m_items.Count - 1
                If m_items(i).Visible Then
                    If prevIndex <> -1 Then ' There is a previous item
                        ' The previous visible item is known not to be last, because another
                        ' visible item has just been found.
                        m_items(prevIndex).SetPostion(top, False)
                        top = False
                    End If
                    prevIndex = i
                End If
            Next
            If prevIndex <> -1 Then ' There is a previous item
                m_items(prevIndex).SetPostion(top, True)
            End If

            ' Pan is resized to fit the rows, which raises Pan.SizeChanged and so refits
            ' ScrollPan.
            m_parent.Pan.Height = m_parent.Pan.PreferredSize.Height
        End Sub
        Private Sub ColumnVisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.UpdateTopBottom()
        End Sub

        Public Function Contains(ByVal value As TxnItemRowViewColumn) As Boolean
            Return m_items.Contains(value)
        End Function
        Private Function Contains(ByVal value As Object) As Boolean Implements System.Collections.IList.Contains
            If TypeOf value Is TxnItemRowViewColumn Then
                Return m_items.Contains(CType(value, TxnItemRowViewColumn))
            Else
                Throw New Exception("Value not a TxnItemRowViewColumn")
            End If
        End Function

        Public Function IndexOf(ByVal value As TxnItemRowViewColumn) As Integer
            Return m_items.IndexOf(value)
        End Function
        Public Function IndexOf(ByVal value As Object) As Integer Implements System.Collections.IList.IndexOf
            If TypeOf value Is TxnItemRowViewColumn Then
                Return m_items.IndexOf(CType(value, TxnItemRowViewColumn))
            Else
                Throw New Exception("Value not a TxnItemRowViewColumn")
            End If
        End Function

        ''' <summary>
        ''' Follows the same order as Add: list first, then the row at the same index, then Parent.
        ''' Existing rows from index on shift down, and those columns now have Index + 1, which
        ''' matches their new table row.
        ''' </summary>
        Public Sub Insert(ByVal index As Integer, ByVal value As TxnItemRowViewColumn)
            m_items.Insert(index, value)
            m_parent.InsertRow(index)
            HandlerAdder(value)
            Me.UpdateTopBottom()
        End Sub
        Private Sub Insert(ByVal index As Integer, ByVal value As Object) Implements System.Collections.IList.Insert
            If TypeOf value Is TxnItemRowViewColumn Then
                Insert(index, CType(value, TxnItemRowViewColumn))
            Else
                Throw New Exception("Value not a TxnItemRowViewColumn")
            End If
        End Sub

        Public ReadOnly Property IsFixedSize() As Boolean Implements System.Collections.IList.IsFixedSize
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsReadOnly() As Boolean Implements System.Collections.IList.IsReadOnly
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Replacing through the untyped IList indexer swaps only the list entry.
        ''' </summary>
        Private Property IListItem(ByVal index As Integer) As Object Implements System.Collections.IList.Item
            Get
                Return m_items(index)
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is TxnItemRowViewColumn Then
                    m_items(index) = CType(value, TxnItemRowViewColumn)
                Else
                    Throw New Exception("Value not a TxnItemRowViewColumn")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Only the typed setter detaches the old column and clears its Parent. It then attaches
        ''' the new one, which draws into the same row because the table row is reused.
        ''' </summary>
        Default Public Property Item(ByVal index As Integer) As TxnItemRowViewColumn
            Get
                Return m_items(index)
            End Get
            Set(ByVal value As TxnItemRowViewColumn)
                Dim old As TxnItemRowViewColumn = m_items(index)
                HandlerRemover(old)
                old.Parent = Nothing
                m_items(index) = value
                HandlerAdder(value)
                Me.UpdateTopBottom()
            End Set
        End Property

        ''' <summary>
        ''' Captures the position before removing, since the row to drop is found by that position.
        ''' If value is not in the list, i is -1 and no row or parent is touched.
        ''' </summary>
        Public Sub Remove(ByVal value As TxnItemRowViewColumn)
            Dim i As Integer = m_items.IndexOf(value)
            HandlerRemover(value)
            m_items.Remove(value)
            If i >= 0 Then
                m_parent.RemoveRow(i)
                value.Parent = Nothing
            End If
            Me.UpdateTopBottom()
        End Sub
        Private Sub Remove(ByVal value As Object) Implements System.Collections.IList.Remove
            If TypeOf value Is TxnItemRowViewColumn Then
                Remove(CType(value, TxnItemRowViewColumn))
            Else
                Throw New Exception("Value not a TxnItemRowViewColumn")
            End If
        End Sub

        ''' <summary>
        ''' Throws for an out-of-range index before any row is changed, because m_items(index) is
        ''' read first.
        ''' </summary>
        Public Sub RemoveAt(ByVal index As Integer) Implements System.Collections.IList.RemoveAt
            HandlerRemover(m_items(index))
            m_items.RemoveAt(index)
            m_parent.RemoveRow(index)
            Me.UpdateTopBottom()
        End Sub
#End Region


        ''' <summary>
        ''' Sorts the list by DisplayOrder but leaves the table rows where they are. Redraw makes
        ''' each column re-read its new Index, so it writes its header and value into the row at
        ''' that position and sets that row's height.
        ''' </summary>
        Public Sub SetToDisplayOrder()
            m_items.Sort()
            For Each col As TxnItemRowViewColumn In m_items
                col.Redraw()
            Next
            Me.UpdateTopBottom()
        End Sub
#End Region
    End Class

#Region " Flags "
    Private m_rows As Integer = 0
    Private m_showcolor As Boolean = False
#End Region

#Region " Show Colors "
    ''' <summary>
    ''' Only read while drawing, so changing it takes effect at each column's next redraw.
    ''' </summary>
    Public Property ShowColors() As Boolean
        Get
            Return m_showcolor
        End Get
        Set(ByVal value As Boolean)
            m_showcolor = value
        End Set
    End Property
#End Region
End Class

''' <summary>
''' A non-visual component that binds one field of the parent's Data row to one table row. It finds
''' its labels through Parent.Items.IndexOf(Me) and does nothing while it has no parent or no row.
''' </summary>
<DesignTimeVisible(False), ToolboxItem(False)> _
Public Class TxnItemRowViewColumn
    Inherits Component
    Implements IComparable


#Region " Properties "

#Region " DataColumn "
    Public Event VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Returns True so that this component's events are always raised.
    ''' </summary>
    Protected Overrides ReadOnly Property CanRaiseEvents() As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Declared WithEvents, so replacing it in SetTable moves the ColumnChanged subscription to the
    ''' table of the row being shown.
    ''' </summary>
    Private WithEvents m_table As DataTable
    Private m_dc As String
    Private m_name As String
    Private m_Visible As Boolean
    Private m_Format As String
    Private m_isstatus As Boolean
    Private m_statuscol As String = String.Empty
    Private m_DefaultValue As String

    Public Sub New()
        MyBase.New()

        ' This call is required by the Component Designer.
        InitializeComponent()

    End Sub


    Private Sub InitializeComponent()

    End Sub


    Public Property DataColumn() As String
        Get
            Return m_dc
        End Get
        Set(ByVal value As String)
            m_dc = value
        End Set
    End Property
    Public Property Header() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            m_name = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this resizes the row and raises VisibleChanged only when the column already sits on
    ''' a valid row; otherwise only the flag is stored.
    ''' </summary>
    Public Property Visible() As Boolean
        Get
            Return m_Visible
        End Get
        Set(ByVal value As Boolean)
            m_Visible = value
            Me.SetRowVisible()
        End Set
    End Property
    Public Property Format() As String
        Get
            Return m_Format
        End Get
        Set(ByVal value As String)
            m_Format = value
        End Set
    End Property
    Public Property IsStatus() As Boolean
        Get
            Return m_isstatus
        End Get
        Set(ByVal value As Boolean)
            m_isstatus = value
        End Set
    End Property

    ''' <summary>
    ''' True whenever a status column name is set; DrawValue then colors the value label.
    ''' </summary>
    Public ReadOnly Property IsColored() As Boolean
        Get
            Return Not String.IsNullOrEmpty(m_statuscol)
        End Get
    End Property

    Public Property StatusColumn() As String
        Get
            Return m_statuscol
        End Get
        Set(ByVal value As String)
            m_statuscol = value
        End Set
    End Property
    Public Property DefaultValue() As String
        Get
            Return m_DefaultValue
        End Get
        Set(ByVal value As String)
            m_DefaultValue = value
        End Set
    End Property
#End Region

#Region " Parent "
    ''' <summary>
    ''' Declared WithEvents so that m_Parent_DataChanged follows whichever control is the current
    ''' parent.
    ''' </summary>
    Private WithEvents m_Parent As TxnItemRowView = Nothing

    <Browsable(False)> _
    Public Property Parent() As TxnItemRowView
        Get
            Return m_Parent
        End Get
        Set(ByVal value As TxnItemRowView)
            If value Is Nothing Then
                m_Parent = Nothing
                SetTable()
            ElseIf Not m_Parent Is value Then
                m_Parent = value
                SetTable()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Does nothing when the column has no valid row, for example when it has no parent yet.
    ''' </summary>
    Public Sub SetPostion(ByVal top As Boolean, ByVal bottom As Boolean)
        Dim lbl As TxnItemRowViewHeader = Me.GetHeaderCtrl
        If Not lbl Is Nothing Then
            lbl.IsTop = top
            lbl.IsBottom = bottom
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Returns -1 when there is no parent, because the NullReferenceException is caught. Each call
    ''' searches the collection, and the drawing helpers read it several times.
    ''' </summary>
    Public ReadOnly Property Index() As Integer
        Get
            Try
                Return m_Parent.Items.IndexOf(Me)
            Catch ex As Exception
                Return -1
            End Try
        End Get
    End Property

    Private m_di As Integer
    ''' <summary>
    ''' Used only as the sort key for SetToDisplayOrder through CompareTo.
    ''' </summary>
    Public Property DisplayOrder() As Integer
        Get
            Return m_di
        End Get
        Set(ByVal value As Integer)
            m_di = value
        End Set
    End Property

#End Region

#Region " UI Updates "

    Public Sub Redraw()
        SetTable()
    End Sub
    ''' <summary>
    ''' Draws the header, sets the row height and then the value. m_table is updated before
    ''' DrawValue so that change tracking follows the row being shown, and it becomes Nothing when
    ''' there is no parent, no row, or a row without a table.
    ''' </summary>
    Private Sub SetTable()
        DrawHeader()
        SetRowVisible()

        If m_Parent Is Nothing OrElse m_Parent.Data Is Nothing OrElse m_Parent.Data.Table Is Nothing Then
            m_table = Nothing
            DrawValue()
        Else
            m_table = m_Parent.Data.Table
            DrawValue()
        End If
    End Sub

    ''' <summary>
    ''' Sets the value label's text, then its colors. A colored column takes its colors from its
    ''' status whenever ShowColors is on, or whenever the status is NonScanable even with ShowColors
    ''' off. Otherwise the label returns to the window colors, and each color is assigned only when
    ''' it differs.
    ''' </summary>
    Private Sub DrawValue()
        Dim lbl As Label = Me.GetValueCtrl
        If Not lbl Is Nothing Then
            If m_isstatus Then
                DrawStatusValue(lbl)
            Else
                DrawValue(lbl)
            End If

            If Me.IsColored Then

                Dim tmp As Globals.Status = GetStatus(m_statuscol)

                If (m_Parent IsNot Nothing AndAlso m_Parent.ShowColors) OrElse (tmp = Globals.Status.NonScanable) Then
                    Globals.StatusToLabelColor(tmp, lbl)
                Else
                    If lbl.BackColor <> System.Drawing.SystemColors.Window Then lbl.BackColor = System.Drawing.SystemColors.Window
                    If lbl.ForeColor <> System.Drawing.SystemColors.WindowText Then lbl.ForeColor = System.Drawing.SystemColors.WindowText
                End If

            Else
                If lbl.BackColor <> System.Drawing.SystemColors.Window Then lbl.BackColor = System.Drawing.SystemColors.Window
                If lbl.ForeColor <> System.Drawing.SystemColors.WindowText Then lbl.ForeColor = System.Drawing.SystemColors.WindowText
            End If

        End If
    End Sub
    ''' <summary>
    ''' Reads the named field of the parent row as a byte and casts it to Globals.Status. Any
    ''' failure, such as no parent or row, a missing column, DBNull or a value outside 0 to 255,
    ''' gives NonScanable.
    ''' </summary>
    Private Function GetStatus(ByVal sc As String) As Globals.Status
        Try
            Return CType(CByte(m_Parent.Data(sc)), Globals.Status)
        Catch ex As Exception
            Return Globals.Status.NonScanable
        End Try
    End Function

    ''' <summary>
    ''' A status column shows the text Globals.StatusToString makes from the status in its own
    ''' DataColumn field, with DefaultValue also passed in.
    ''' </summary>
    Protected Sub DrawStatusValue(ByVal lbl As Label)
        lbl.Text = Globals.StatusToString(GetStatus(m_dc), m_DefaultValue)
    End Sub

    ''' <summary>
    ''' Without a format the field's ToString is shown. With one, Strings.Format applies it, so 3.5
    ''' with "0.00" shows "3.50". Any exception, for example from a missing parent, row or column,
    ''' shows DefaultValue instead.
    ''' </summary>
    Protected Sub DrawValue(ByVal lbl As Label)
        Try
            If String.IsNullOrEmpty(m_Format) Then
                lbl.Text = m_Parent.Data(m_dc).ToString
            Else
                lbl.Text = Strings.Format(m_Parent.Data(m_dc), m_Format)
            End If
        Catch ex As Exception
            lbl.Text = DefaultValue
        End Try
    End Sub

    Private Sub DrawHeader()
        Dim lbl As Label = Me.GetHeaderCtrl
        If Not lbl Is Nothing Then
            lbl.Text = m_name
        End If
    End Sub

    ''' <summary>
    ''' The bound RowCount - 1 &gt; Index limits this to item rows and excludes the trailing row.
    ''' Hidden rows get height 0 and keep their labels. The event lets the collection recompute the
    ''' top and bottom edges.
    ''' </summary>
    Private Sub SetRowVisible()
        If m_Parent IsNot Nothing AndAlso m_Parent.Pan.RowCount - 1 > Me.Index AndAlso Me.Index >= 0 Then
            If m_Visible Then
                m_Parent.Pan.RowStyles(Me.Index).Height = 20
            Else
                m_Parent.Pan.RowStyles(Me.Index).Height = 0
            End If
            OnVisibleChanged(EventArgs.Empty)
        End If
    End Sub
    Private Sub OnVisibleChanged(ByVal e As EventArgs)
        RaiseEvent VisibleChanged(Me, e)
    End Sub

    ''' <summary>
    ''' CType throws if the cell holds something other than a Label; InsertRow always puts a Label
    ''' in column 1.
    ''' </summary>
    Private Function GetValueCtrl() As Label
        If m_Parent IsNot Nothing AndAlso m_Parent.Pan.RowCount - 1 > Me.Index AndAlso Me.Index >= 0 Then
            Return CType(m_Parent.Pan.GetControlFromPosition(1, Me.Index), Label)
        Else
            Return Nothing
        End If
    End Function
    Private Function GetHeaderCtrl() As TxnItemRowViewHeader
        If m_Parent IsNot Nothing AndAlso m_Parent.Pan.RowCount - 1 > Me.Index AndAlso Me.Index >= 0 Then
            Return CType(m_Parent.Pan.GetControlFromPosition(0, Me.Index), TxnItemRowViewHeader)
        Else
            Return Nothing
        End If
    End Function

#End Region

#Region " Property Linking "
    ''' <summary>
    ''' Runs whenever the parent's Data setter raises its event, including when Data is cleared, so
    ''' the value is redrawn from the new row or from DefaultValue.
    ''' </summary>
    Private Sub m_Parent_DataChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_Parent.DataChanged
        SetTable()
    End Sub

    ''' <summary>
    ''' Redraws only when the changed row is the one being shown and the column is this column's
    ''' value or status field. Errors are swallowed, for example when Parent is Nothing.
    ''' </summary>
    Private Sub m_table_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles m_table.ColumnChanged
        Try
            If e.Row Is Me.Parent.Data Then
                If e.Column.ColumnName = m_dc OrElse e.Column.ColumnName = m_statuscol Then
                    DrawValue()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sorts ascending by DisplayOrder: 3 against 5 gives -2, so the column with 3 comes first.
    ''' </summary>
    Public Overloads Function CompareTo(ByVal value As TxnItemRowViewColumn) As Integer
        Return m_di - value.m_di
    End Function
    Public Overloads Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        If TypeOf obj Is TxnItemRowViewColumn Then
            Return Me.CompareTo(CType(obj, TxnItemRowViewColumn))
        Else
            ' Any other object compares as greater than this column.
            Return -1
        End If
    End Function
End Class

''' <summary>
''' A label that paints its own 3D border, so that adjacent headers in the list can share edges
''' according to IsTop and IsBottom.
''' </summary>
Public Class TxnItemRowViewHeader
    Inherits System.Windows.Forms.Label

    Private Sub InitializeComponent()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rc As System.Drawing.Rectangle
        Dim sf As System.Drawing.StringFormat
        Dim rc2 As System.Drawing.Rectangle

        ' The text is drawn 2 pixels to the right of the padded area, on one line, and is not
        ' clipped.
        rc = DeflateRect(Me.ClientRectangle, Me.Padding)
        rc2 = rc
        rc2.Offset(2, 0)

        Using bg As New SolidBrush(Me.BackColor), fg As New SolidBrush(Me.ForeColor), fmt As Drawing.StringFormat = CreateStringFormat()
            e.Graphics.FillRectangle(bg, Me.ClientRectangle)
            e.Graphics.DrawString(Me.Text, Me.Font, _
                fg, rc2, fmt)
        End Using

        ' Left and right always get the raised edge. A side that is not flagged as top or bottom
        ' gets a flat single line instead, which separates it from the next header.
        Dim border3dSides As Windows.Forms.Border3DSide = Border3DSide.Left Or Border3DSide.Right
        If m_isbottom Then
            border3dSides = border3dSides Or Border3DSide.Bottom
        Else
            System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, rc, _
                Border3DStyle.Flat, Border3DSide.Bottom)
        End If
        If m_istop Then
            border3dSides = border3dSides Or Border3DSide.Top
        Else
            System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, rc, _
                Border3DStyle.Flat, Border3DSide.Top)
        End If

        System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, rc, _
            Border3DStyle.Raised, border3dSides)
    End Sub


    ''' <summary>
    ''' Shrinks rect by the padding on each side. With padding 3 all round, a 100x20 client area
    ''' becomes 94x14 at (3, 3).
    ''' </summary>
    Private Shared Function DeflateRect(ByVal rect As Rectangle, ByVal padding As Padding) As Rectangle

        rect.X += padding.Left
        rect.Y += padding.Top
        rect.Width -= padding.Horizontal
        rect.Height -= padding.Vertical
        Return rect

    End Function

    Private Function CreateStringFormat() As Drawing.StringFormat

        Dim sf As New Drawing.StringFormat

        ' Center Text Vertically
        sf.LineAlignment = Drawing.StringAlignment.Center
        sf.Alignment = Drawing.StringAlignment.Near
        sf.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        Return sf

    End Function

    Public Overrides Function GetPreferredSize(ByVal proposedSize As System.Drawing.Size) As System.Drawing.Size
        Dim sz As Size

        sz = MyBase.GetPreferredSize(proposedSize)
        Dim sz2 As Size = New Size(2, 2)
        ' Adds 2 pixels in each direction to make room for the border, so 50x16 becomes 52x18.
        sz += sz2
        Return sz
    End Function


    ''' <summary>
    ''' Declared without a type, so the field is an Object that holds a Boolean; IsTop reads it as a
    ''' Boolean.
    ''' </summary>
    Private m_istop = False
    ''' <summary>
    ''' Read only during painting. Setting it does not invalidate the control, so the edge changes
    ''' at the next repaint.
    ''' </summary>
    Public Property IsTop() As Boolean
        Get
            Return m_istop
        End Get
        Set(ByVal value As Boolean)
            m_istop = value
        End Set
    End Property
    Private m_isbottom = False
    Public Property IsBottom() As Boolean
        Get
            Return m_isbottom
        End Get
        Set(ByVal value As Boolean)
            m_isbottom = value
        End Set
    End Property
End Class
