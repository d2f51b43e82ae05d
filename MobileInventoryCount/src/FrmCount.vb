' Records inventory counts: a barcode, an item name, a description and a quantity, entered by
' hand, picked from a combo box or read by a device scanner. Scanned or typed barcodes are looked
' up in StartUp.Data.ItemList, then in AltBarcode, to fill in the name and description. AddRow
' appends the current entry to StartUp.Data.InvDetail, and ClearForm resets the fields for the
' next item. The scanner is enabled in Init and disabled in CleanUp, which also saves
' continuous-scan mode under the registry key ContScan. The KeyDown handlers link the controls
' into a fixed arrow-key focus grid.
Imports DeviceBase

Public Class FrmCount

    ''' <summary>
    ''' Declared WithEvents so that scans raise Scanner_Scan; it is created in the constructor and
    ''' disposed in FrmCount_Disposed.
    ''' </summary>
    Private WithEvents Scanner As DeviceBase.IScanner

    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()
        Scanner = StartUp.Device.GetNewScanner(Me)
        ' Turns the scanner on and then off again, ignoring any failure from either step, so it
        ' stays off until Init enables it.
        Try
            Scanner.Enabled = True
        Catch ex As Exception
        End Try
        Try
            Scanner.Enabled = False
        Catch ex As Exception
        End Try
        ' Binds CmbName to the item list, using Name as both the display text and the value.
        Bind = True
    End Sub

    ''' <summary>
    ''' True only while ClearForm runs; both TextChanged handlers exit early when it is set, so
    ''' resetting the fields does not start lookups that would fill them again.
    ''' </summary>
    Private bClearing As Boolean = False
    ''' <summary>
    ''' Item name found for the last scanned barcode, or empty if none was found; it is passed as
    ''' the second argument of AddInvDetailRow and is reset by ClearForm.
    ''' </summary>
    Private scanitem As String

    Private Sub BtAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAdd.Click
        ' An entry with neither a name nor a barcode is ignored and the form is left as it is.
        If CmbName.Text.Length > 0 OrElse TxtBarcode.TextLength > 0 Then
            AddRow()
            ClearForm()
        End If
    End Sub

    Private Sub AddRow()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' The Decimal count is converted with CInt, and the row is stamped with the current time.
        StartUp.Data.InvDetail.AddInvDetailRow(TxtBarcode.Text, scanitem, CmbName.Text, TxtDesc.Text, CInt(NUDCount.Value), Now, False)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub ClearForm()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' The flag must be raised before any field changes, because SetName and the barcode reset
        ' would otherwise fire the lookup handlers.
        bClearing = True
        scanitem = String.Empty
        SetName(String.Empty)
        TxtBarcode.Text = String.Empty
        TxtDesc.Text = String.Empty
        ' Each new entry starts with a quantity of 1.
        NUDCount.Value = 1
        bClearing = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' Saves any pending entry without clearing the form, then closes with FormsType.View.
        If CmbName.Text.Length > 0 OrElse TxtBarcode.TextLength > 0 Then
            AddRow()
        End If
        MyBase.Close(FormsType.View)
    End Sub
    Public Overrides Sub Init()
        MyBase.Init()
        ' The form is cleared each time it is shown, so no entry left over from a previous visit
        ' remains.
        ClearForm()
        Try
            Scanner.Enabled = True
        Catch ex As Exception
            MsgBox("Scanner Failed to Startup")
        End Try
        Me.Text = "Enter " & StartUp.CurrentType & " Items"
        ' When the key is missing, the default is the string CStr(False), so continuous mode
        ' starts off.
        ContMode = CBool(StartUp.GetRegKey("ContScan", CStr(False)))
    End Sub
    ''' <summary>
    ''' Mirrors Init: it disables the scanner, ignoring failures, and saves ContMode as the text
    ''' "True" or "False".
    ''' </summary>
    Protected Overrides Sub CleanUp()
        Try
            Scanner.Enabled = False
        Catch ex As Exception

        End Try
        StartUp.SetRegKey("ContScan", CStr(ContMode))
        MyBase.CleanUp()
    End Sub

    Public WriteOnly Property Bind() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                CmbName.DataSource = StartUp.Data.ItemList
                CmbName.DisplayMember = "Name"
                CmbName.ValueMember = "Name"
            Else
                CmbName.DataSource = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each step button is enabled only if its step keeps the value within Minimum..Maximum. For
    ''' example, with Maximum 9999 and a value of 9500, BtA1000 is disabled (10500) but BtA100 stays
    ''' enabled (9600).
    ''' </summary>
    Private Sub NUDCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDCount.ValueChanged
        BtA1.Enabled = (NUDCount.Value + 1 <= NUDCount.Maximum)
        BtA10.Enabled = (NUDCount.Value + 10 <= NUDCount.Maximum)
        BtA100.Enabled = (NUDCount.Value + 100 <= NUDCount.Maximum)
        BtA1000.Enabled = (NUDCount.Value + 1000 <= NUDCount.Maximum)
        BtS1.Enabled = (NUDCount.Value - 1 >= NUDCount.Minimum)
        BtS10.Enabled = (NUDCount.Value - 10 >= NUDCount.Minimum)
        BtS100.Enabled = (NUDCount.Value - 100 >= NUDCount.Minimum)
        BtS1000.Enabled = (NUDCount.Value - 1000 >= NUDCount.Minimum)
    End Sub

    Private Sub BtSorA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtS1.Click, BtS10.Click, BtS100.Click, BtS1000.Click, BtA1000.Click, BtA100.Click, BtA10.Click, BtA1.Click
        ' The step is read from the button's caption, so the subtract buttons subtract only if
        ' their captions carry a minus sign.
        NUDCount.Value += CInt(CType(sender, Control).Text)
    End Sub

    ''' <summary>
    ''' Selects the combo item whose display text equals n, or clears the selection when n is empty
    ''' or matches nothing, and always leaves n as the combo text.
    ''' </summary>
    Private Sub SetName(ByVal n As String)
        Dim i As Integer = -1
        If n.Length > 0 Then
            ' The search runs from last to first. If nothing matches, the loop ends with i = -1,
            ' which is the same value used when n is empty or the list is empty.
            For i = CmbName.Items.Count - 1 To 0 Step -1
                If CmbName.GetItemText(CmbName.Items(i)) = n Then Exit For
            Next
        End If
        If i = -1 Then CmbName.SelectedItem = Nothing
        CmbName.Text = n
        CmbName.SelectedIndex = i
    End Sub

    Private Sub TxtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBarcode.GotFocus, TxtDesc.GotFocus
        ' Selecting all the text lets the next typed entry or scan replace it.
        CType(sender, TextBox).SelectAll()
    End Sub


    Private Sub TxtBarcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBarcode.TextChanged
        If bClearing Then Exit Sub
        ' With no name yet, the name is taken from ItemList and then from AltBarcode; a failed
        ' lookup throws and is swallowed. SetName changes CmbName.Text, which makes
        ' CmbName_TextChanged fill in the description.
        If CmbName.Text.Trim.Length = 0 Then
            Try
                SetName(StartUp.Data.ItemList.FindByBarcode(TxtBarcode.Text).Name)
            Catch ex As Exception
                Try
                    SetName(StartUp.Data.AltBarcode.FindByBarcode(TxtBarcode.Text).ItemName)
                Catch
                End Try
            End Try
        Else
            ' When a name is already present, only an empty description is filled, and only from
            ' ItemList.
            If TxtDesc.Text.Trim.Length = 0 Then
                Try
                    TxtDesc.Text = StartUp.Data.ItemList.FindByBarcode(TxtBarcode.Text).Description
                Catch
                End Try
            End If

        End If
    End Sub

    Private Sub Scanner_Scan(ByVal source As Object, ByVal e As DeviceBase.IScanner.ScanEventArgs) Handles Scanner.Scan
        Dim i As Integer
        ' A scan that TryGetNBC accepts sets the quantity instead of a barcode, clamped to the
        ' control's range. For example, with Maximum 9999 a value of 12000 becomes 9999.
        If StartUp.Data.Settings.TryGetNBC(e.Scan, i) Then
            If NUDCount.Maximum < i Then i = CInt(NUDCount.Maximum)
            If NUDCount.Minimum > i Then i = CInt(NUDCount.Minimum)
            NUDCount.Value = i
        Else
            If TxtBarcode.TextLength > 0 Then
                ' Scanning the same barcode again adds one to the count and stops at Maximum, so
                ' repeated scans tally a single entry.
                If TxtBarcode.Text = e.Scan Then
                    If NUDCount.Value + 1 > NUDCount.Maximum Then Exit Sub
                    NUDCount.Value += 1
                    Exit Sub
                Else
                    ' A different barcode replaces the pending entry: it is added only if the user
                    ' agrees, and the form is cleared either way.
                    If MsgBox("You Currently Have An Unadded Count. Would You Like It Add It?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then AddRow()
                    ClearForm()
                End If
            End If
            ' This assignment happens while bClearing is False, so TxtBarcode_TextChanged runs its
            ' lookups to fill the name and description.
            TxtBarcode.Text = e.Scan
            Try
                scanitem = StartUp.Data.ItemList.FindByBarcode(TxtBarcode.Text).Name
            Catch ex As Exception
                Try
                    scanitem = StartUp.Data.AltBarcode.FindByBarcode(TxtBarcode.Text).ItemName
                Catch ex1 As Exception
                    scanitem = ""
                End Try
            End Try
            ' Both statements belong to the single-line If. In continuous mode each scan becomes
            ' its own row right away, so the same-barcode increment above never applies.
            If ContMode Then AddRow() : ClearForm()
        End If
    End Sub

    Private Sub FrmCount_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' The scanner is disposed through IDisposable when the form is disposed.
        CType(Scanner, IDisposable).Dispose()
    End Sub


    Private Sub CmbName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbName.TextChanged
        If bClearing Then Exit Sub
        ' The description is copied only when the name lookup succeeds and the text differs; if
        ' the lookup fails, s stays empty and the description is left untouched.
        If CmbName.Text.Length > 0 Then
            Dim s As String = String.Empty
            Try
                s = StartUp.Data.ItemList.FindByName(CmbName.Text).Description
            Catch ex As Exception
            End Try
            If s.Length > 0 AndAlso s <> TxtDesc.Text Then _
                TxtDesc.Text = s

            ' The barcode is filled from the name only when it is blank, so a scanned or typed
            ' barcode is never overwritten.
            If TxtBarcode.Text.Trim.Length = 0 Then
                Try
                    TxtBarcode.Text = StartUp.Data.ItemList.FindByName(CmbName.Text).Barcode
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub MuClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuClear.Click
        ClearForm()
        ' ReFocus is a base-class method that runs after the fields are reset.
        ReFocus()
    End Sub


    ''' <summary>
    ''' Keeps a computed height from going negative when the controls overlap.
    ''' </summary>
    Private Function Min0(ByVal x As Integer) As Integer
        If x < 0 Then Return 0
        Return x
    End Function


    Public Overrides Sub OnIPEnabledChanged()
        MyBase.OnIPEnabledChanged()
        ' The description box is enlarged while IPEnabled is true and restored when it is false.
        DescBig = IPEnabled
    End Sub

    Private m_descbig As Boolean = False
    ''' <summary>
    ''' When true, TxtDesc gets focus and grows to 2 pixels above BtAdd, and the step-button panel
    ''' is hidden and disabled. For example, with BtAdd.Top at 250 and TxtDesc.Top at 120 the height
    ''' becomes 128. When false, the panel returns and TxtDesc ends 2 pixels above it.
    ''' </summary>
    Private Property DescBig() As Boolean
        Get
            Return m_descbig
        End Get
        Set(ByVal Value As Boolean)
            m_descbig = Value
            If Value Then
                TxtDesc.Focus()
                TxtDesc.Height = Min0(BtAdd.Top - TxtDesc.Top - 2)
                PanButtons.Visible = False
                PanButtons.Enabled = False
            Else
                PanButtons.Visible = True
                PanButtons.Enabled = True
                TxtDesc.Height = Min0(PanButtons.Top - TxtDesc.Top - 2)
                PanButtons.Focus()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Left and Right leave the box only when the caret is at the start or the selection reaches
    ''' the end, so they still move within the text. Enter acts like the Add button.
    ''' </summary>
    Private Sub TxtBarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtBarcode.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                BtAdd.MoveTo(e)
            Case Keys.Down
                e.Handled = True
                CmbName.Focus()
            Case Keys.Left
                If TxtBarcode.SelectionStart = 0 Then
                    e.Handled = True
                    BtOk.MoveTo(e)
                End If
            Case Keys.Right
                If TxtBarcode.SelectionStart + TxtBarcode.SelectionLength = TxtBarcode.TextLength Then
                    e.Handled = True
                    CmbName.Focus()
                End If
            Case Keys.Enter
                e.Handled = True
                BtAdd_Click(sender, e)
        End Select
    End Sub
    ''' <summary>
    ''' Left and Right always move focus, and Enter adds the entry, as in the barcode box.
    ''' </summary>
    Private Sub CmbName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbName.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                e.Handled = True
                TxtBarcode.Focus()
            Case Keys.Right
                e.Handled = True
                NUDCount.Focus()
            Case Keys.Enter
                e.Handled = True
                BtAdd_Click(sender, e)
        End Select
    End Sub

    Private Sub NUDCount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NUDCount.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                e.Handled = True
                CmbName.Focus()
            Case Keys.Right
                e.Handled = True
                TxtDesc.Focus()
            Case Keys.Enter
                e.Handled = True
                BtAdd_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Arrows leave the description only from its start (back to the count) or its end (on to
    ''' BtA1); Enter is not handled here.
    ''' </summary>
    Private Sub TxtDesc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDesc.KeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up
                If TxtDesc.SelectionStart = 0 Then e.Handled = True : NUDCount.Focus()
            Case Keys.Right, Keys.Down
                If TxtDesc.SelectionStart + TxtDesc.SelectionLength = TxtDesc.TextLength Then e.Handled = True : BtA1.MoveTo(e)

        End Select
    End Sub

    ''' <summary>
    ''' The add buttons form a row that wraps from BtA1000 back to BtA1. Up goes to the description,
    ''' and Down goes to the subtract button below.
    ''' </summary>
    Private Sub BtA1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtA1.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                TxtDesc.Focus()
            Case Keys.Down
                e.Handled = True
                BtS1.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtA1000.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtA10.MoveTo(e)
        End Select
    End Sub

    Private Sub BtA10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtA10.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                TxtDesc.Focus()
            Case Keys.Down
                e.Handled = True
                BtS10.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtA1.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtA100.MoveTo(e)
        End Select
    End Sub


    Private Sub BtA100_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtA100.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                TxtDesc.Focus()
            Case Keys.Down
                e.Handled = True
                BtS100.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtA10.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtA1000.MoveTo(e)
        End Select
    End Sub

    Private Sub BtA1000_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtA1000.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                TxtDesc.Focus()
            Case Keys.Down
                e.Handled = True
                BtS1000.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtA100.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtA1.MoveTo(e)
        End Select
    End Sub

    ''' <summary>
    ''' The subtract row also wraps. Up goes to the add button above, and Down goes to BtAdd from
    ''' BtS1 and BtS10 or to BtOk from BtS100 and BtS1000.
    ''' </summary>
    Private Sub BtS1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtS1.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                BtA1.MoveTo(e)
            Case Keys.Down
                e.Handled = True
                BtAdd.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtS1000.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtS10.MoveTo(e)
        End Select
    End Sub

    Private Sub BtS10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtS10.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                BtA10.MoveTo(e)
            Case Keys.Down
                e.Handled = True
                BtAdd.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtS1.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtS100.MoveTo(e)
        End Select
    End Sub

    Private Sub BtS100_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtS100.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                BtA100.MoveTo(e)
            Case Keys.Down
                e.Handled = True
                BtOk.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtS10.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtS1000.MoveTo(e)
        End Select
    End Sub

    Private Sub BtS1000_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtS1000.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                BtA1000.MoveTo(e)
            Case Keys.Down
                e.Handled = True
                BtOk.MoveTo(e)
            Case Keys.Left
                e.Handled = True
                BtS100.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtS1.MoveTo(e)
        End Select
    End Sub

    ''' <summary>
    ''' BtAdd and BtOk form a two-button row, so both Left and Right move to the other button, and
    ''' Down returns to the barcode box.
    ''' </summary>
    Private Sub BtAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtAdd.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                BtS1.MoveTo(e)
            Case Keys.Down
                e.Handled = True
                TxtBarcode.Focus()
            Case Keys.Left
                e.Handled = True
                BtOk.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtOk.MoveTo(e)
        End Select
    End Sub

    ''' <summary>
    ''' Up goes to BtS1000, just as BtAdd's Up goes to BtS1.
    ''' </summary>
    Private Sub BtOk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtOk.MyKeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.Handled = True
                BtS1000.MoveTo(e)
            Case Keys.Down
                e.Handled = True
                TxtBarcode.Focus()
            Case Keys.Left
                e.Handled = True
                BtAdd.MoveTo(e)
            Case Keys.Right
                e.Handled = True
                BtAdd.MoveTo(e)
        End Select
    End Sub

    Private Sub MuWho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuWho.Click
        StartUp.who()
    End Sub

    ''' <summary>
    ''' The mode is stored only in the menu caption: it is on when the second character is "x", as
    ''' in "[x] Cont". Changing the caption format would break the getter.
    ''' </summary>
    Public Property ContMode() As Boolean
        Get
            Return MuCont.Text.Chars(1) = "x"c
        End Get
        Set(ByVal Value As Boolean)

            If Value Then
                MuCont.Text = "[x] Cont"
            Else
                MuCont.Text = "[ ] Cont"
            End If
        End Set
    End Property

    Private Sub MuCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuCont.Click
        ' Toggling the caption flips the mode; it is saved to the registry in CleanUp.
        ContMode = Not ContMode
    End Sub
End Class
