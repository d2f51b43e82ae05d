' Shows a registration worksheet for one licensed copy of a program on either a RemoteDevice or a
' CloudDevice. Each constructor sets only its own device field, and later handlers branch on
' whether m_device is Nothing. The labels filled in the constructor are the single source for the
' printed worksheet, the email request and the clipboard text. The typed activation code is
' checked on every change against CRC.CodeWithVersion for the device serial and version. BtDone is
' enabled only on a match, and clicking it stores the code on the device and closes the form.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports IxrorelInterProcessCommunication

Public Class FrmDeviceRegInfo

    Private m_owner As String
    Private m_copy As Integer
    Private m_device As RemoteDevice
    Private m_s3device As CloudDevice
    ''' <summary>
    ''' Null until the first PrintPage, then sized once and reused, so later prints from the same
    ''' form keep the same font.
    ''' </summary>
    Private printfont As Font
    ''' <summary>
    ''' Passed into the activation code check; a value of zero or less also hides the version on
    ''' screen and in every generated text.
    ''' </summary>
    Private m_version As Integer

    ''' <summary>
    ''' Constructor for a RemoteDevice; it leaves m_s3device as Nothing, which is how the code check
    ''' and BtDone_Click pick this device.
    ''' </summary>
    Public Sub New(ByVal device As RemoteDevice, ByVal owner As String, ByVal copy As Integer, ByVal appname As String, ByVal version As Integer)
        m_device = device
        m_owner = owner
        m_copy = copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LblProg.Text = appname
        LblVer.Text = version.ToString
        m_version = version
        ' LblVer.Visible is later read by printing, email and clipboard code to decide whether to
        ' include the version line.
        If version > 0 Then
            LblVer.Visible = True
            LblVerLab.Visible = True
        Else
            LblVer.Visible = False
            LblVerLab.Visible = False
        End If
        LblCopy.Text = copy.ToString
        LblCompany.Text = owner.ToString
        LblName.Text = device.Name
        LblSerial.Text = device.Serial

    End Sub

    ''' <summary>
    ''' Constructor for a CloudDevice; it leaves m_device as Nothing, so the handlers fall through
    ''' to the m_s3device branch.
    ''' </summary>
    Public Sub New(ByVal device As CloudDevice, ByVal owner As String, ByVal copy As Integer, ByVal appname As String, ByVal version As Integer)
        m_s3device = device
        m_owner = owner
        m_copy = copy
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        LblProg.Text = appname
        LblVer.Text = version.ToString
        m_version = version
        If version > 0 Then
            LblVer.Visible = True
            LblVerLab.Visible = True
        Else
            LblVer.Visible = False
            LblVerLab.Visible = False
        End If
        LblCopy.Text = copy.ToString
        LblCompany.Text = owner.ToString
        LblName.Text = device.Name
        LblSerial.Text = device.Serial

    End Sub


    ''' <summary>
    ''' Drops any typed key other than hex digits and backspace; the test upper-cases the key, so
    ''' lowercase a to f are accepted and kept as typed.
    ''' </summary>
    Private Sub TxtCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCode.KeyPress
        Dim k As Char = Char.ToUpper(e.KeyChar)
        If (k >= "0"c AndAlso k <= "9"c) OrElse (k >= "A"c AndAlso k <= "F"c) OrElse (k = ControlChars.Back) Then
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Both sides are upper-cased and the input is trimmed, so " ab12 " matches an expected "AB12";
    ''' the button disables again as soon as the text stops matching.
    ''' </summary>
    Private Sub TxtCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCode.TextChanged
        If m_device IsNot Nothing Then
            BtDone.Enabled = TxtCode.Text.ToUpper.Trim = CRC.CodeWithVersion(m_device.Serial, My.Resources.K1, Globals.base.MobileKey2, m_version).ToUpper
        Else
            BtDone.Enabled = TxtCode.Text.ToUpper.Trim = CRC.CodeWithVersion(m_s3device.Serial, My.Resources.K1, Globals.base.MobileKey2, m_version).ToUpper
        End If
    End Sub

    Private Sub BtPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPrint.Click


        If PrintBox.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            PDoc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Lays out the whole worksheet on one page, moving yPos down by multiples of the print font's
    ''' line height.
    ''' </summary>
    Private Sub PDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PDoc.PrintPage

        Dim PrintFonts As String
        Dim yFont As Single = 0
        ' Static, so the size reached by the sizing loop carries over between calls together with
        ' the cached printfont.
        Static FontSize As Single = 9
        Dim yPos As Double = 0
        Dim xPos As Double = 0

        Dim xMargin As Single = e.MarginBounds.Left
        Dim yMargin As Single = e.MarginBounds.Top
        Dim bottomMargin As Single = e.MarginBounds.Height

        PrintFonts = Nothing
        ' When the page reports no height, the margins are dropped to zero and 1100 document units
        ' are added to the usable height.
        If e.PageBounds.Height = 0 Then
            xMargin = 0
            yMargin = 0
            bottomMargin += 1100
        End If
        ' Grows the font in 0.25 steps from 9, so the first size tried is 9.25, until fewer than
        ' 61 lines fit in the usable height. For example, with a height of 900 the loop stops at
        ' the first size whose line height exceeds 900 / 61, about 14.75 units.
        If printfont Is Nothing Then
            Do
                FontSize += 0.25
                printfont = New Font("Arial", CSng(FontSize), FontStyle.Regular, GraphicsUnit.Document, CType(0, Byte))
            Loop Until 61 > (bottomMargin / printfont.GetHeight(e.Graphics))
        End If
        yFont = bottomMargin / printfont.GetHeight(e.Graphics) - 1

        ' The title starts 1.5 line heights above the top margin and uses a bold font 1.5 times
        ' the body size.
        yPos = yMargin - ((1.5) * printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Registration Worksheet", New Font("Arial", CSng(FontSize * 1.5), FontStyle.Bold, GraphicsUnit.Document, CType(0, Byte)), Brushes.Black, xMargin, yPos, New StringFormat())
        yPos = yMargin
        yPos += (printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Program: " & LblProg.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        If LblVer.Visible Then
            yPos += (printfont.GetHeight(e.Graphics))
            e.Graphics.DrawString("Version: " & LblVer.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        End If
        yPos += (printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Company: " & LblCompany.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Copy Number: " & LblCopy.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Device Name: " & LblName.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Device Serial #: " & LblSerial.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += (2 * printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Contact Info:", printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += printfont.GetHeight(e.Graphics)
        e.Graphics.DrawString(Label11.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        ' The second column sits a fixed 325 units right of the margin. This xPos also sets the
        ' return box width and where the right-hand lines end, at xMargin + 650.
        xPos = xMargin + 325
        e.Graphics.DrawString("Email:  " & LblEmail.Text, printfont, Brushes.Black, xPos, yPos, New StringFormat())
        yPos += printfont.GetHeight(e.Graphics)
        e.Graphics.DrawString(Label12.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += printfont.GetHeight(e.Graphics)
        e.Graphics.DrawString(Label13.Text, printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        e.Graphics.DrawString("Fax:    " & Label9.Text, printfont, Brushes.Black, xPos, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics) * 1.5)
        e.Graphics.DrawString("Fill in the information in the box and fax or mail this worksheet to get your activation code.", printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics))
        e.Graphics.DrawString("Return Information:", printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics) * 1.3)
        ' Box width is twice the column offset plus 4, giving 654 units, which pads 2 units on
        ' each side around 8.5 line heights of content.
        e.Graphics.DrawRectangle(Pens.Black, xMargin - 2, CSng(yPos - 2), CSng(((xPos - xMargin) * 2) + 4), CSng((printfont.GetHeight(e.Graphics) * 8.5) + 4))
        e.Graphics.DrawString("Address:", printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        e.Graphics.DrawString("Phone:", printfont, Brushes.Black, xPos, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics) * 2.5)
        ' The left writing line stops 5 units short of the second column so the two lines do not
        ' touch; the right one runs from xPos to xMargin + 650.
        e.Graphics.DrawLine(Pens.Black, xMargin, CSng(yPos), CSng(xPos - 5), CSng(yPos))
        e.Graphics.DrawLine(Pens.Black, CSng(xPos), CSng(yPos), CSng((xPos * 2) - xMargin), CSng(yPos))
        yPos += (printfont.GetHeight(e.Graphics) * 0.5)
        e.Graphics.DrawString("Fax:", printfont, Brushes.Black, xPos, yPos, New StringFormat())
        yPos += (printfont.GetHeight(e.Graphics))
        e.Graphics.DrawLine(Pens.Black, xMargin, CSng(yPos), CSng(xPos - 5), CSng(yPos))
        yPos += (printfont.GetHeight(e.Graphics) * 1.5)
        e.Graphics.DrawLine(Pens.Black, xMargin, CSng(yPos), CSng(xPos - 5), CSng(yPos))
        e.Graphics.DrawLine(Pens.Black, CSng(xPos), CSng(yPos), CSng((xPos * 2) - xMargin), CSng(yPos))
        yPos += (printfont.GetHeight(e.Graphics) * 1.5)
        e.Graphics.DrawLine(Pens.Black, xMargin, CSng(yPos), CSng(xPos - 5), CSng(yPos))
        yPos += (printfont.GetHeight(e.Graphics) * 1.5)
        e.Graphics.DrawLine(Pens.Black, xMargin, CSng(yPos), CSng(xPos - 5), CSng(yPos))
        yPos += (printfont.GetHeight(e.Graphics) * 2.6)
        e.Graphics.DrawString("Activation Code:", printfont, Brushes.Black, xMargin, yPos, New StringFormat())
        ' xPos is moved to the end of the measured label, including its trailing space, so the
        ' code box starts just after the text.
        xPos = xMargin + e.Graphics.MeasureString("Activation Code: ", printfont).Width
        ' A fixed 225-unit-wide box that starts 0.3 line heights above the text and is 1.6 lines
        ' tall, so the label sits roughly centred beside it.
        e.Graphics.DrawRectangle(Pens.Black, CSng(xPos), CSng(yPos - (printfont.GetHeight(e.Graphics) * 0.3)), 225.0!, CSng(printfont.GetHeight(e.Graphics) * 1.6))

        e.HasMorePages = False
    End Sub

  
    ''' <summary>
    ''' Builds a one-line subject that identifies program, device, copy and customer, and a
    ''' multi-line body matching the clipboard text in ButtonCopy_Click.
    ''' </summary>
    Private Sub BtEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEmail.Click
        Dim M As New IxrorelRegisterLib2005.Email
        M.To = LblEmail.Text
        Dim st As String = "Register " & LblProg.Text
        If LblVer.Visible Then st &= " Ver: " & LblVer.Text
        st &= (" Device: " & LblSerial.Text)
        st &= (" Copy: " & LblCopy.Text & " for: " & LblCompany.Text)
        M.Subject = st
        st = LblProg.Text
        If LblVer.Visible Then st &= " Ver: " & LblVer.Text
        st &= ("" & vbCrLf & "Copy: " & LblCopy.Text)
        st &= ("" & vbCrLf & "Customer: " & LblCompany.Text)
        st &= ("" & vbCrLf & "Device Name: " & LblName.Text)
        st &= ("" & vbCrLf & "Device Serial: " & LblSerial.Text)
        st &= (vbCrLf & vbCrLf & "Please Send Me An Activation Code.")
        M.Body = st
        M.Send()
        ' Switching TopMost on and off raises the form above other windows after sending without
        ' leaving it topmost.
        Me.TopMost = True
        Me.TopMost = False



    End Sub

    ''' <summary>
    ''' Produces the same text as the email body, so both request routes carry identical details.
    ''' </summary>
    Private Sub ButtonCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCopy.Click
        Dim st As String = LblProg.Text
        If LblVer.Visible Then st &= " Ver: " & LblVer.Text
        st &= ("" & vbCrLf & "Copy: " & LblCopy.Text)
        st &= ("" & vbCrLf & "Customer: " & LblCompany.Text)
        st &= ("" & vbCrLf & "Device Name: " & LblName.Text)
        st &= ("" & vbCrLf & "Device Serial: " & LblSerial.Text)
        st &= (vbCrLf & vbCrLf & "Please Send Me An Activation Code.")
        Clipboard.SetText(st)
    End Sub

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Any exception from SetReg is swallowed, so the form closes whether or not the code was
    ''' stored.
    ''' </summary>
    Private Sub BtDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDone.Click
        If BtDone.Enabled Then
            If m_device IsNot Nothing Then
                Try
                    m_device.SetReg(TxtCode.Text)
                Catch ex As Exception
                End Try
            Else
                Try
                    m_s3device.SetReg(TxtCode.Text)
                Catch ex As Exception
                End Try
            End If
            Me.Close()
        End If
    End Sub

End Class
