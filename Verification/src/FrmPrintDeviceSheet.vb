Imports System.Drawing.Printing

Public Class FrmPrintDeviceSheet
    ''' <summary>
    ''' Set True while the constructor copies saved settings into the controls, so the change
    ''' handlers below skip refreshing the preview until every control holds its stored value.
    ''' </summary>
    Dim loading = True
    Sub New()
        loading = True
        InitializeComponent()

        ' Index 0 is selected first so that, if the stored TranType is outside the combo's item
        ' range and the assignment below throws, the catch leaves a valid selection in place.
        CmbType.SelectedIndex = 0
        Try
            CmbType.SelectedIndex = My.Settings.TranType
        Catch ex As Exception

        End Try
        TxtHost.Text = My.Settings.FtpHost
        TxtUser.Text = My.Settings.FtpUser
        TxtPass.Text = My.Settings.FtpPassword
        ' This assignment is outside the Try, so a stored port outside the control's Minimum to
        ' Maximum range makes NumericUpDown throw from the constructor.
        NUDPort.Value = My.Settings.FtpPort
        ChPassive.Checked = My.Settings.FtpPassive
        ChShowKeys.Checked = My.Settings.MobileKeys
        loading = False
    End Sub

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        If loading Then Exit Sub
        ' Invalidating the preview makes it render the document again, which reruns BeginPrint and
        ' PrintPage so the printed barcodes match the current control values.
        PP.InvalidatePreview()
    End Sub

    Private Sub TxtHost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUser.TextChanged, TxtPass.TextChanged, TxtHost.TextChanged
        If loading Then Exit Sub
        PP.InvalidatePreview()
    End Sub

    Private Sub ChPassive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChPassive.CheckedChanged
        If loading Then Exit Sub
        PP.InvalidatePreview()
    End Sub

    Private Sub NUDPort_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPort.ValueChanged
        If loading Then Exit Sub
        PP.InvalidatePreview()
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtClose.Click
        ' Control values are copied back to My.Settings only on this button, so the form closed
        ' any other way keeps the previous settings.
        My.Settings.TranType = CmbType.SelectedIndex
        My.Settings.FtpHost = TxtHost.Text
        My.Settings.FtpUser = TxtUser.Text
        My.Settings.FtpPassword = TxtPass.Text
        My.Settings.FtpPort = NUDPort.Value
        My.Settings.FtpPassive = ChPassive.Checked
        My.Settings.MobileKeys = ChShowKeys.Checked

        Me.Close()
    End Sub

#Region "Printing"
    Private Sub BtPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPrint.Click
        If PrintBox.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintBox.Document.Print()
        End If
    End Sub


    Private Sub DocSetupSheet_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DocSetupSheet.BeginPrint
        ' Resetting both counters here is what lets each print or preview run start again at page
        ' 1 with setting 0; without it a second run would begin with m_sp already at Count and
        ' draw no settings.
        m_page = 1
        m_sp = 0
    End Sub

    Private Sub DocSetupSheet_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DocSetupSheet.EndPrint

    End Sub

    Private m_page As Integer

    ''' <summary>
    ''' Must equal the number of cases 0 to 6 handled by Label and Barcode, since PrintPage prints
    ''' indexes 0 to Count - 1.
    ''' </summary>
    Private ReadOnly Property Count() As Integer
        Get
            Return 7
        End Get
    End Property

    Private ReadOnly Property Label(ByVal count As Integer) As String
        Get
            Select Case count
                Case 0
                    Return "Transfer Type"
                Case 1
                    Return "Host"
                Case 2
                    Return "Username"
                Case 3
                    Return "Password"
                Case 4
                    Return "Port"
                Case 5
                    Return "Is Passive"
                Case 6
                    Return "Show Keys"
                Case Else
                    Return String.Empty
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Each barcode is the two-digit setting index followed by its value, e.g. port 21 gives "0421"
    ''' and a checked passive box gives "05True"; any other index gives only the padded index, e.g.
    ''' 7 gives "07".
    ''' </summary>
    Private ReadOnly Property Barcode(ByVal count As Integer) As String
        Get
            Select Case count
                Case 0
                    Return "00" & CmbType.SelectedIndex.ToString
                Case 1
                    Return "01" & TxtHost.Text
                Case 2
                    Return "02" & TxtUser.Text
                Case 3
                    Return "03" & TxtPass.Text
                Case 4
                    Return "04" & CInt(NUDPort.Value).ToString
                Case 5
                    Return "05" & ChPassive.Checked.ToString
                Case 6
                    Return "06" & ChShowKeys.Checked.ToString

                Case Else
                    Return count.ToString.PadLeft(2, "0")
            End Select
        End Get
    End Property

    Private m_sp As Integer

    ''' <summary>
    ''' Heading and footer space is taken off the margin area first; settings are then drawn top to
    ''' bottom, and when one does not fit the page ends with m_sp still pointing at it, so the next
    ''' PrintPage call resumes with that setting.
    ''' </summary>
    Private Sub DocSetupSheet_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DocSetupSheet.PrintPage
        Dim area As Rectangle = e.MarginBounds
        area = PrintFooting(e.Graphics, PrintHeading(e.Graphics, area))

        Do While m_sp < Count
            If PrintSetting(m_sp, e.Graphics, area) Then
                m_sp += 1
            Else
                e.HasMorePages = True
                m_page += 1
                Exit Sub
            End If
        Loop
        e.HasMorePages = False
    End Sub


    ''' <summary>
    ''' Reserves twice the title's height and centres the title horizontally; if the area is too
    ''' short it draws nothing and returns the area unchanged.
    ''' </summary>
    Private Function PrintHeading(ByVal g As Graphics, _
        ByVal area As Rectangle) As Rectangle

        Using f As New Font(Me.Font, FontStyle.Bold Or FontStyle.Underline)
            Dim height As Integer
            Dim szf As SizeF = g.MeasureString(DocSetupSheet.DocumentName, f)
            height = (szf.Height * 2)

            If height > area.Height Then Return area
            Dim left As Integer = (area.Width - szf.Width) / 2
            g.DrawString(DocSetupSheet.DocumentName, f, Brushes.Black, _
                left + area.X, area.Y)
            area.Height -= height
            area.Y += height
        End Using

        Return area
    End Function

    ''' <summary>
    ''' Draws the page number centred on the bottom line of the area and shrinks only the height, by
    ''' twice the text height, leaving Y alone; e.g. Y 100, Height 900 and a text height of 15 draw
    ''' at Y 985 and return Height 870.
    ''' </summary>
    Private Function PrintFooting(ByVal g As Graphics, _
        ByVal area As Rectangle) As Rectangle


        Dim height As Integer
        Dim pgnum As String = "Page: " & m_page.ToString
        Dim szf As SizeF = g.MeasureString(pgnum, Me.Font)
        height = (szf.Height * 2)

        If height > area.Height Then Return area

        Dim left As Integer = (area.Width - szf.Width) / 2
        Dim top As Integer = area.Height - szf.Height
        g.DrawString(pgnum, Me.Font, Brushes.Black, _
            left + area.X, area.Y + top)
        area.Height -= height

        Return area
    End Function


    ''' <summary>
    ''' Draws one setting as three stacked lines (label, barcode, readable barcode text) and moves
    ''' the ByRef area down past them for the next call; it returns False only when the lines do not
    ''' fit, while any exception returns True so PrintPage moves on to the next setting.
    ''' </summary>
    Private Function PrintSetting(ByVal n As Integer, _
        ByVal g As Graphics, ByRef area As Rectangle) As Boolean

        Dim str As String
        Try
            str = Label(n)
        Catch
            str = String.Empty
        End Try
        Dim sz1 As SizeF = g.MeasureString(str, Me.Font)
        ' l1 is the label height plus one; l2, twice the label height, is the height asked of the
        ' barcode; e.g. a text height of 13.8 gives l1 = 15 and l2 = 28 after Integer rounding.
        Dim l1 As Integer = (1 + sz1.Height)
        Dim l2 As Integer = sz1.Height * 2

        Dim pbarcode As String
        Try
            pbarcode = Barcode(n)


            ' Get the PrintBarcode object which will print pbarcode in l2 high:
            Dim pb As New PrintBarcode(pbarcode, 1)
            ' a barcode object
            Dim barcodesize As Size = pb(l2)
            ' the print size of barcode, if needed for layout
            Dim t2 As Integer = barcodesize.Height + 2
            Dim sz2 As SizeF = g.MeasureString(pbarcode, Me.Font)
            ' Space kept under the readable text is one and a half lines plus padding; e.g. a
            ' height of 13.8 gives (15.8 * 1.5) = 23.7, stored as 24.
            Dim l3 As Integer = (sz2.Height + 2) * 1.5

            ' ok, do we have enough space for all three lines
            If (l1 + t2 + sz2.Height) > area.Height Then Return False

            ' and we print...
            Dim left As Integer = (area.Width - _
                             sz1.Width) / 2
            g.DrawString(str, Me.Font, Brushes.Black, _
                           left + area.X, area.Y)
            area.Height -= l1
            area.Y += l1
            ' The barcode is centred using the width reported by pb for height l2, the same height
            ' passed to Print.
            left = (area.Width - (barcodesize.Width)) / 2

            pb.Print(g, left + area.X, area.Y, l2)
            area.Height -= t2
            area.Y += t2
            left = (area.Width - sz2.Width) / 2
            g.DrawString(pbarcode, Me.Font, Brushes.Black, _
                (left + area.X), area.Y)
            area.Height -= l3
            area.Y += l3

            Return True
        Catch
            Return True
        End Try
    End Function
#End Region

#Region "Zooming"

    ''' <summary>
    ''' A plain click on the preview zooms in and a Shift+click zooms out, by reusing the button
    ''' handlers.
    ''' </summary>
    Private Sub PP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PP.Click
        If ((Control.ModifierKeys And Keys.Shift) = 0) Then
            BtZoomIn_Click(sender, e)
        Else
            BtZoomOut_Click(sender, e)
        End If
    End Sub

    Private Sub BtZoomIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtZoomIn.Click
        ' AutoZoom is switched off so the doubled factor is kept instead of the fit-to-window
        ' scale.
        PP.AutoZoom = False
        PP.Zoom *= 2
    End Sub

    Private Sub BtZoomOut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtZoomOut.Click
        PP.AutoZoom = False
        PP.Zoom /= 2
    End Sub

    Private Sub BtZoomPage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtZoomPage.Click
        ' Going back to AutoZoom returns to fitting the whole page in the control, whatever factor
        ' the zoom buttons set.
        PP.AutoZoom = True
    End Sub
#End Region

    ''' <summary>
    ''' Same refresh rule as the other inputs, since the Show Keys value is encoded in the last
    ''' barcode.
    ''' </summary>
    Private Sub ChShowKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChShowKeys.CheckedChanged
        If loading Then Exit Sub
        PP.InvalidatePreview()
    End Sub
End Class
