' Builds a printable sheet that shows one barcode for each of four settings: transfer type,
' username, password and the show-keys choice. The sheet is shown in the preview control PP and
' printed through PrintBox. Before each print or preview pass, BeginPrint resets the page and item
' counters. PrintPage then takes space for the heading and the page footer and prints settings
' until one no longer fits. The two counters are kept between PrintPage calls, so a new page
' carries on from the first setting left unprinted. While the constructor fills the controls, the
' loading flag keeps the change handlers from refreshing the preview.
Imports System.ComponentModel

Public Class FrmPrintS3DeviceSheet
    ''' <summary>
    ''' Holds a Boolean even though it is declared as Object, and the If tests in the handlers
    ''' convert it.
    ''' </summary>
    Dim loading As Object = True
    Public Sub New()
        loading = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CmbType.SelectedIndex = 0
        ' A stored index that is out of range for the list throws here, and the catch leaves the
        ' selection at 0.
        Try
            CmbType.SelectedIndex = My.Settings.TranType
        Catch ex As Exception

        End Try
        Dim count As Integer = CopyNumber
        TxtUser.Text = base(My.Settings.S3CopyN)
        TxtPass.Text = My.Settings.S3Password
        ChShowKeys.Checked = My.Settings.MobileKeys
        loading = False
    End Sub

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        If loading Then
            Exit Sub
        End If
        ' Makes the preview run PrintPage again, so the barcodes match the new choice.
        PP.InvalidatePreview()
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClose.Click
        ' The transfer type and show-keys choices are written to settings only here, so closing the
        ' window any other way does not keep them.
        My.Settings.TranType = CmbType.SelectedIndex
        My.Settings.MobileKeys = ChShowKeys.Checked
        Close()
    End Sub

    Private Sub BtPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPrint.Click
        ' The print goes to the dialog's Document, which runs the BeginPrint and PrintPage
        ' handlers below.
        If PrintBox.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PrintBox.Document.Print()
        End If
    End Sub
    Dim m_page As Integer
    Dim m_sp As Integer

    Private Sub DocSetupSheet_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DocSetupSheet.BeginPrint
        ' Without this reset, a second print after a preview would start past the last setting and
        ' print only the heading and footer.
        m_page = 1
        m_sp = 0
    End Sub

    Private Sub DocSetupSheet_EndPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DocSetupSheet.EndPrint
    End Sub


    ''' <summary>
    ''' Matches cases 0 to 3 of Label and Barcode, so every index the print loop asks for has a
    ''' label and a barcode.
    ''' </summary>
    Private ReadOnly Property Count() As Integer
        Get
            Return 4
        End Get
    End Property
    Private ReadOnly Property Label(ByVal count As Integer) As String
        Get
            Select Case count
                Case 0
                    Return "Transfer Type"
                Case 1
                    Return "Username"
                Case 2
                    Return "Password"
                Case 3
                    Return "Show Keys"
                Case Else
                    Return String.Empty
            End Select
        End Get
    End Property
    Private ReadOnly Property Barcode(ByVal count As Integer) As String
        Get
            Select Case count
                Case 0
                    ' The index is doubled before the two-digit prefix is added, so index 1 gives
                    ' "002" and index 2 gives "004".
                    Return "00" & (CmbType.SelectedIndex * 2).ToString
                Case 1
                    Return "02" & TxtUser.Text
                Case 2
                    Return "03" & TxtPass.Text
                Case 3
                    ' Boolean.ToString gives "True" or "False" after the prefix.
                    Return "06" & ChShowKeys.Checked.ToString
                Case Else
                    ' The loop never reaches this case, because Count is 4. Any other index gives
                    ' only its two-digit form; for example, 7 gives "07".
                    Return count.ToString.PadLeft(2, "0"c)
            End Select
        End Get
    End Property
    Private Sub DocSetupSheet_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DocSetupSheet.PrintPage

        ' print the heading
        Dim area As Rectangle = e.MarginBounds
        ' Each helper returns the rectangle made smaller by the space it used. If its text does
        ' not fit, it returns the rectangle unchanged.
        area = Me.PrintFooting(e.Graphics, Me.PrintHeading(e.Graphics, area))

        ' print the cell barcodes and the cell text

        ' is there more data to print?
        While m_sp < Count
            ' m_sp is not increased on False, so the setting that did not fit is tried first on
            ' the next page.
            If Me.PrintSetting(m_sp, e.Graphics, area) Then
                m_sp += 1
            Else
                ' run out of page space, must be an another page
                e.HasMorePages = True
                m_page += 1
                Exit Sub
            End If
        End While

        ' no more printing
        e.HasMorePages = False

    End Sub

    Private Function PrintHeading(ByVal g As Graphics, ByVal area As Rectangle) As Rectangle
        Using bold As New Font(Me.Font, FontStyle.Bold Or FontStyle.Underline)
            Dim sz As SizeF = g.MeasureString(DocSetupSheet.DocumentName, bold)
            ' Takes up twice the text height, so a 20-pixel heading uses 40 pixels and leaves a
            ' gap below it.
            Dim fh As Integer = CInt(sz.Height * 2)
            If fh > area.Height Then Return area
            Dim sx As Integer = CInt((area.Width - sz.Width) / 2)
            g.DrawString(DocSetupSheet.DocumentName, bold, Brushes.Black, _
                sx + area.X, area.Y)
            area.Height -= fh
            area.Y += fh
            Return area
        End Using
    End Function

    Private Function PrintFooting(ByVal g As Graphics, ByVal area As Rectangle) As Rectangle
        Dim text As String = "Page: " & m_page.ToString
        Dim sz As SizeF = g.MeasureString(text, Me.Font)
        Dim fh As Integer = CInt(sz.Height * 2)
        If fh > area.Height Then Return area
        Dim sx As Integer = CInt((area.Width - sz.Width) / 2)
        ' Draws the text at the bottom of the area. Only the height is reduced, not Y, so the
        ' settings stay above the footer.
        Dim sy As Integer = CInt(area.Height - sz.Height)
        g.DrawString(text, Me.Font, Brushes.Black, sx + area.X, area.Y + sy)
        area.Height -= fh
        Return area
    End Function


    Private Function PrintSetting(ByVal n As Integer, ByVal g As Graphics, _
        ByRef area As Rectangle) As Boolean

        ' get the text, barcode and set the square size
        Dim s As String
        Try
            s = Label(n)
        Catch ex As Exception
            s = String.Empty
        End Try
        Dim bcs As String
        Dim bc As PrintBarcode
        Try
            bcs = Barcode(n)
            bc = New PrintBarcode(bcs)
        Catch ex As Exception
            ' A barcode that cannot be built is skipped by returning True, so the print loop moves
            ' on instead of asking for a new page.
            Return True
        End Try

        Dim tsz As SizeF = g.MeasureString(s, Me.Font)
        Dim th As Integer = CInt(tsz.Height + 2)
        Dim d As Integer = CInt(tsz.Height * 2)
        ' Gets the size the barcode takes at dimension d, which is twice the label's text height,
        ' and passes the same d to Print below.
        Dim sz As Size = bc(d)
        Dim bh As Integer = sz.Height + 2

        Dim btm As SizeF = g.MeasureString(bcs, Me.Font)
        ' The text line under the barcode is padded by half again; for example, a height of 14
        ' gives (14 + 2) × 1.5 = 24.
        Dim bth As Integer = CInt(((btm.Height) + 2) * 1.5)

        ' does it fit
        If th + bh + btm.Height > area.Height Then
            ' The area has not been changed yet, so the caller can retry this setting on a fresh
            ' page.
            Return False
        End If

        ' print the text
        Dim sx As Integer = CInt((area.Width - tsz.Width) / 2)
        g.DrawString(s, Me.Font, Brushes.Black, sx + area.X, area.Y)
        area.Height -= th
        ' area is ByRef, so each step moves the caller's rectangle down for the next setting.
        area.Y += th

        ' print the barcode
        sx = CInt((area.Width - sz.Width) / 2)
        bc.Print(g, sx + area.X, area.Y, d)
        area.Height -= bh
        area.Y += bh
        ' print the text
        sx = CInt((area.Width - btm.Width) / 2)
        g.DrawString(bcs, Me.Font, Brushes.Black, sx + area.X, area.Y)
        area.Height -= bth
        area.Y += bth
        Return True
    End Function
    Private Sub PP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PP.Click
        ' A click while Shift is held zooms out, and a plain click zooms in.
        If Control.ModifierKeys And Keys.Shift Then
            BtZoomOut_Click(sender, e)
        Else
            BtZoomIn_Click(sender, e)
        End If
    End Sub

    Private Sub BtZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtZoomIn.Click
        PP.AutoZoom = False
        ' AutoZoom is turned off so the set zoom value takes effect. Each click doubles the zoom.
        PP.Zoom *= 2
    End Sub

    Private Sub BtZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtZoomOut.Click
        PP.AutoZoom = False
        PP.Zoom /= 2
    End Sub

    Private Sub BtZoomPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtZoomPage.Click
        ' Lets the preview pick the zoom that fits the whole page again.
        PP.AutoZoom = True
    End Sub

    Private Sub ChShowKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChShowKeys.CheckedChanged
        If loading Then
            Exit Sub
        End If
        ' Redraws the preview so the show-keys barcode shows the new True or False value.
        PP.InvalidatePreview()
    End Sub
End Class
