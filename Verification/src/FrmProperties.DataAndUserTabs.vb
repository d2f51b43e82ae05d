' Handles the data, custom-field, barcode-font, cloud-credential and user tabs of the properties
' form by copying control values into the single settings row DataCF(0) and the Users table of
' DsPropertiesData. Most handlers return at once while loading is true, and they swallow errors
' such as a missing DataCF row. The test and new-password buttons each create an S3.Credentials
' object, and the handlers here answer its events. On a read it is given a StringStream over the
' stored S3Cred text, or over empty text when CleanLoad is set. On a write it is given m_sstream,
' whose Save event copies the text back into S3Cred. The users tab keeps LstUsers, TxtUserName and
' the Users binding position in step, using userslock to mark a typed name that is not yet in the
' list.
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Class FrmProperties
    Inherits System.Windows.Forms.Form

#Region " !Filter"
#End Region
#Region " !Data"
#End Region
#Region " !User"
#End Region
#Region " !Options"
#End Region

    ''' <summary>
    ''' List item that pairs display text with an Int16; ToString returns the text, so a list
    ''' control that shows items by ToString displays it, and Value gives the number back.
    ''' </summary>
    Public Class ReportOpts
#Region " Class Options "
        Private m As String
        Private v As Int16
        Public Sub New(ByVal message As String, ByVal value As Int16)
            m = message
            v = value
        End Sub
        Public Overrides Function ToString() As String
            Return m
        End Function
        Public ReadOnly Property Value() As Int16
            Get
                Return v
            End Get
        End Property
#End Region
    End Class
    ''' <summary>
    ''' Same pairing as ReportOpts: display text from ToString and an Int16 read through Value.
    ''' </summary>
    Public Class MemoOpts
#Region " Class Options "
        Private m As String
        Private v As Int16
        Public Sub New(ByVal message As String, ByVal value As Int16)
            m = message
            v = value
        End Sub
        Public Overrides Function ToString() As String
            Return m
        End Function
        Public ReadOnly Property Value() As Int16
            Get
                Return v
            End Get
        End Property
#End Region
    End Class

    Private Delegate Sub CIdel(ByVal s As String)

#Region " User "
#End Region
    ''' <summary>
    ''' Last value accepted by TxtUserDisplay_TextChanged; being a Byte, it holds only 0 to 255, and
    ''' rejected entries are put back to it.
    ''' </summary>
    Private m_dspcnt As Byte

#Region " Custom Fields "
    ''' <summary>
    ''' Opens the company file only when the first QBFileInfo row has XmlMajor above 3, then closes
    ''' it whether or not Open succeeded. Any exception, including an empty QBFileInfo table where
    ''' Item(0) throws, closes base and reports that no company is selected. With XmlMajor 3 nothing
    ''' is opened. In every case CustomFieldsRowChanged runs afterwards, so the combo boxes list
    ''' whatever custom fields DsQbData holds then.
    ''' </summary>
    Private Sub BtReloadCFData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtReloadCFData.Click
        Try
            If Me.DsQbData.QBFileInfo.Item(0).XmlMajor > 3 Then
                If base.Open(Me.DsQbData.QBFileInfo.Item(0).QBFilePath, Me.DsQbData.QBFileInfo.Item(0).QBFileID, False) Then
                    base.GetCustomFieldNames(Me.DsQbData)

                End If
                base.Close()
            End If
        Catch ex As Exception
            base.Close()
            MsgBox("No Company Selected", MsgBoxStyle.Critical, "Error")
        End Try
        Me.CustomFieldsRowChanged()
    End Sub
    ''' <summary>
    ''' The layout move runs before the loading check, so it also applies while stored values are
    ''' loaded. Any index other than 0 places the combo 4 pixels right of the period box; a box at
    ''' Left 10 and Width 50 gives Left 64.
    ''' </summary>
    Private Sub CmbDataFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDataFreq.SelectedIndexChanged
        If Me.CmbDataFreq.SelectedIndex = 0 Then
            Me.CmbDataFreq.Left = Me.TxtDataPeriod.Left
        Else
            Me.CmbDataFreq.Left = Me.TxtDataPeriod.Left + Me.TxtDataPeriod.Width + 4
        End If
        If Me.loading = True Then Exit Sub
        Try
            ' Comparing first means an unchanged value is not written to the row. CByte of a
            ' SelectedIndex of -1 throws, and the catch discards it.
            If Me.DsPropertiesData.DataCF(0).SaveFreq <> Me.CmbDataFreq.SelectedIndex Then
                Me.DsPropertiesData.DataCF(0).SaveFreq = CByte(Me.CmbDataFreq.SelectedIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmbDataTxnFetchPer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDataTxnFetchPer.SelectedIndexChanged
        If Me.loading = True Then Exit Sub
        Try
            ' Same write-if-changed pattern as CmbDataFreq, for the transaction fetch period.
            If Me.DsPropertiesData.DataCF(0).TxnFetchPer <> Me.CmbDataTxnFetchPer.SelectedIndex Then
                Me.DsPropertiesData.DataCF(0).TxnFetchPer = CByte(Me.CmbDataTxnFetchPer.SelectedIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Both events are handled, so picking a list item and typing free text both reach Barcode; the
    ''' comparison stops the second of the two events from writing again.
    ''' </summary>
    Private Sub CmbDataBarcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDataBarcode.SelectedIndexChanged, CmbDataBarcode.TextChanged
        If Me.loading = True Then Exit Sub
        Try
            If Me.DsPropertiesData.DataCF(0).Barcode <> Me.CmbDataBarcode.Text Then
                Me.DsPropertiesData.DataCF(0).Barcode = Me.CmbDataBarcode.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmbDataOther2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDataOther2.SelectedIndexChanged, CmbDataOther2.TextChanged
        If Me.loading = True Then Exit Sub
        Try
            If Me.DsPropertiesData.DataCF(0).Other2 <> Me.CmbDataOther2.Text Then
                Me.DsPropertiesData.DataCF(0).Other2 = Me.CmbDataOther2.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmbDataLoc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDataLoc.SelectedIndexChanged, CmbDataLoc.TextChanged
        If Me.loading = True Then Exit Sub
        Try
            If Me.DsPropertiesData.DataCF(0).Location <> Me.CmbDataLoc.Text Then
                Me.DsPropertiesData.DataCF(0).Location = Me.CmbDataLoc.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Outside loading, this first reapplies the item filter with the current filter check boxes
    ''' and group radio button, ignoring errors. It then refills the three field combos with the
    ''' custom field names in Index-column order.
    ''' </summary>
    Private Sub CustomFieldsRowChanged()
        Try
            If Me.loading = False Then base.ItemFilterChange(Me.DsQbData, Me.ChFilterInv.Checked, Me.ChFilterNonInv.Checked, Me.ChFilterSer.Checked, Me.ChFilterOther.Checked, Me.ChFilterAsm.Checked, Me.ChFilterAsset.Checked, Me.RBFilterGroup.Checked)
        Catch ex As Exception

        End Try

        Me.CmbDataBarcode.Items.Clear()
        Me.CmbDataLoc.Items.Clear()
        Me.CmbDataOther2.Items.Clear()
        Dim r As QBData.CustomFieldsRow
        For Each r In Me.DsQbData.CustomFields.Select("", "Index")
            Me.CmbDataBarcode.Items.Add(r.Name)
            Me.CmbDataLoc.Items.Add(r.Name)
            Me.CmbDataOther2.Items.Add(r.Name)
        Next r
    End Sub
    ''' <summary>
    ''' The quantity group follows QtyScans's check state, not its Enabled state.
    ''' </summary>
    Private Sub ChDataMutiScan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChDataMutiScan.CheckedChanged
        Me.ChDataQtyScans.Enabled = Me.ChDataMutiScan.Checked
        Me.GrDataQtyBarcode.Enabled = Me.ChDataQtyScans.CheckState = CheckState.Checked
    End Sub
    Private Sub ChDataQtyScans_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChDataQtyScans.CheckedChanged
        Me.GrDataQtyBarcode.Enabled = Me.ChDataQtyScans.CheckState = CheckState.Checked
    End Sub
#End Region


    ''' <summary>
    ''' Marking the key handled stops a typed space from reaching the begin and end boxes.
    ''' </summary>
    Private Sub TxtDataBegin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDataBegin.KeyPress, TxtDataEnd.KeyPress
        If e.KeyChar = Chr(32) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The panel's enabled state follows the check box even during loading; only the write to
    ''' UseBCFont is skipped then.
    ''' </summary>
    Private Sub ChBCodeFont_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChBCodeFont.CheckedChanged
        Me.TableLayoutPanelBCodeFont.Enabled = Me.ChBCodeFont.Checked
        If Me.loading = True Then Exit Sub
        Try
            If Me.DsPropertiesData.DataCF(0).UseBCFont <> Me.ChBCodeFont.Checked Then
                Me.DsPropertiesData.DataCF(0).UseBCFont = Me.ChBCodeFont.Checked
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The start and stop texts are written to DataCF on every keystroke, with the same
    ''' compare-first pattern.
    ''' </summary>
    Private Sub TxtBFStart_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBFStart.TextChanged
        If Me.loading = True Then Exit Sub
        Try
            If Me.DsPropertiesData.DataCF(0).BCFontStart <> Me.TxtBFStart.Text Then
                Me.DsPropertiesData.DataCF(0).BCFontStart = Me.TxtBFStart.Text
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtBFStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBFStop.TextChanged
        If Me.loading = True Then Exit Sub
        Try
            If Me.DsPropertiesData.DataCF(0).BCFontStop <> Me.TxtBFStop.Text Then
                Me.DsPropertiesData.DataCF(0).BCFontStop = Me.TxtBFStop.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The zero padding is 6 minus the digit count of NudCopyNumber. For example, copy number 42
    ''' has two digits and gives "0000" after the underscore.
    ''' </summary>
    Private Sub SetUserPrefix()
        Me.TxtUserPrefix.Text = String.Format("SS{0}V{1}_{2}", Globals.base.FtpAppName, Major, String.Empty.PadLeft(6 - CStr(Me.NudCopyNumber.Value).Length, "0"c))
    End Sub
    Private Sub NudCopyNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NudCopyNumber.ValueChanged
        ' Skipped while loading, so setting the copy number from stored data leaves the stored
        ' prefix alone.
        If Me.loading Then Exit Sub
        Me.SetUserPrefix()
    End Sub

    ''' <summary>
    ''' Both buttons stay disabled until the attempt ends. CleanLoad starts false so the first
    ''' TryLoad reads the stored S3Cred text.
    ''' </summary>
    Private Sub BtS3Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtS3Test.Click
        Me.BtS3Test.Enabled = False
        Me.BtNewPassword.Enabled = False

        Me.m_cred = New S3.Credentials
        Me.CleanLoad = False

        Dim valid As Boolean = False


        Me.Cursor = Cursors.WaitCursor

        ' Only the LoadedFromFile case with a different user goes round again, after it sets
        ' CleanLoad. Every other outcome leaves the loop.
        Do
            Select Case Me.m_cred.TryLoad()
                Case S3.TryLoadingStatus.Succeeded
                    Me.PbS3Status.Image = My.Resources.connect
                    Me.LblS3Status.Text = "Cloud Connection Credentials Successfully Loaded From Cloud."
                    valid = True
                    Exit Do
                Case S3.TryLoadingStatus.AccountNotFound
                    Me.PbS3Status.Image = My.Resources.disconnect
                    Me.LblS3Status.Text = "Cloud Account Not Found or Has Not Been Setup."
                    Exit Do
                Case S3.TryLoadingStatus.InvalidPwd
                    Me.PbS3Status.Image = My.Resources.disconnect
                    Me.LblS3Status.Text = "Cloud Account Log-In Failed. Password Invaild!"
                    Exit Do
                Case S3.TryLoadingStatus.NoInet
                    Me.PbS3Status.Image = My.Resources.disconnect
                    Me.LblS3Status.Text = "Unable to Find a Internet Connection."
                    Exit Do
                Case S3.TryLoadingStatus.OffClock
                    Me.PbS3Status.Image = My.Resources.disconnect
                    Me.LblS3Status.Text = "The System Clock Appears Off."
                    Exit Do
                Case S3.TryLoadingStatus.LoadedFromFile
                    ' Stored credentials count only if they belong to the user that base gives for
                    ' CopyNumber and their password matches TxtPassword. For another user the next
                    ' TryLoad receives an empty stream instead.
                    If Me.m_cred.User = Me.base(CopyNumber) Then

                        If Me.m_cred.IsPWD(Me.TxtPassword.Text) Then
                            Me.PbS3Status.Image = My.Resources.connect
                            Me.LblS3Status.Text = "Cloud Connection Credentials Successfully Loaded From Settings."
                            valid = True
                            Exit Do
                        Else
                            Me.PbS3Status.Image = My.Resources.disconnect
                            Me.LblS3Status.Text = "Loading Credentials Failed! Password does match the one on file."

                            Exit Do
                        End If
                    Else
                        Me.CleanLoad = True
                    End If
                Case Else
                    Me.PbS3Status.Image = My.Resources.disconnect
                    Me.LblS3Status.Text = "Unable to Log-In or Find Cloud Connection Credentials do to an Unknown Error"
                    Exit Do
            End Select
        Loop

        ' The credentials object is dropped, and any stream handed out for writing is disposed, so
        ' the next button press starts fresh.
        Me.m_cred = Nothing

        If Not Me.m_sstream Is Nothing Then
            Me.m_sstream.Dispose()
            Me.m_sstream = Nothing
        End If

        Me.Cursor = Cursors.Default

        Me.BtS3Test.Enabled = True
        ' The new-password button is enabled only after a load that succeeded here.
        Me.BtNewPassword.Enabled = valid
    End Sub
    ''' <summary>
    ''' Supplies streams over the dataset instead of a file. A read gets the S3Cred text, or empty
    ''' text when CleanLoad is set. A write gets a new StringStream kept in m_sstream, whose Save
    ''' event stores the result. Handled is set in both branches.
    ''' </summary>
    Private Sub m_cred_GetFileStream(ByVal sender As Object, ByVal e As S3.GetFileStreamEventArgs) Handles m_cred.GetFileStream
        If e.IsRead Then
            If Me.CleanLoad Then
                e.FileStream = New StringStream(String.Empty)
            Else

                e.FileStream = New StringStream(Me.DsPropertiesData.DataCF(0).S3Cred)
            End If
        Else
            Me.m_sstream = New StringStream

            e.FileStream = Me.m_sstream
        End If
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Stores text saved to the write stream in DataCF(0).S3Cred.
    ''' </summary>
    Private Sub m_sstream_Save(ByVal s As String) Handles m_sstream.Save
        Me.DsPropertiesData.DataCF(0).S3Cred = s
    End Sub
    ''' <summary>
    ''' On OK the new password is kept in m_newpassword, which BtNewPassword_Click later copies into
    ''' TxtPassword. On cancel the event args are left untouched.
    ''' </summary>
    Private Sub m_cred_PromptNewPwd(ByVal sender As Object, ByVal e As S3.PromptNewPwdEventArgs) Handles m_cred.PromptNewPwd
        Using F As New NewPassword(e.OldPwd, e.User, True)
            If F.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Me.m_newpassword = F.TxtNew.Text
                e.NewPwd = Me.m_newpassword
                e.Handled = True
            End If
        End Using
    End Sub
    Private Sub m_cred_PromptUserPwd(ByVal sender As Object, ByVal e As S3.PromptUserPwdEventArgs) Handles m_cred.PromptUserPwd
        ' The user comes from base indexed by the copy-number box, with its Decimal value
        ' converted to Int32.
        e.User = Me.base(Convert.ToInt32(Me.NudCopyNumber.Value))
        e.Pwd = Me.TxtPassword.Text
        e.Store = True
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The results of TryLoad and UpdatePassword are compared as numbers. A load result of 0 or
    ''' below goes on to the update, and an update result of 1 or below counts as success. Around
    ''' each message box the cursor is reset to default and then back to wait.
    ''' </summary>
    Private Sub BtNewPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNewPassword.Click
        Me.BtNewPassword.Enabled = False
        Me.BtS3Test.Enabled = False
        Me.CleanLoad = False


        Me.Cursor = Cursors.WaitCursor

        Me.m_cred = New S3.Credentials

        Select Case Me.m_cred.TryLoad()
            Case Is <= 0

                Select Case Me.m_cred.UpdatePassword
                    Case Is <= 1
                        Me.TxtPassword.Text = Me.m_newpassword
                        ' Mono's EndCurrentEdit does not read bound boxes: Save must find it in DataCF.
                        Me.TxtPassword.DataBindings("Text").WriteValue()
                    Case Else
                        Me.Cursor = Cursors.Default
                        MsgBox("Failed to Update Password!", MsgBoxStyle.Critical)
                        Me.Cursor = Cursors.WaitCursor
                End Select


            Case Else
                Me.Cursor = Cursors.Default
                MsgBox("Failed to Load Cloud Connection Credentials!", MsgBoxStyle.Critical)
                Me.Cursor = Cursors.WaitCursor
        End Select

        Me.m_cred = Nothing

        If Not Me.m_sstream Is Nothing Then
            Me.m_sstream.Dispose()
            Me.m_sstream = Nothing
        End If

        Me.Cursor = Cursors.Default

        Me.BtS3Test.Enabled = True
        Me.BtNewPassword.Enabled = True
    End Sub
    Private Sub ChEnableS3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChEnableS3.CheckedChanged
        ' Both check-box handlers compute the same expression, so the refresh combo is usable only
        ' while both boxes are checked, whichever one changes.
        Me.ChS3Refresh.Enabled = Me.ChEnableS3.Checked
        Me.CmbS3Refresh.Enabled = Me.ChEnableS3.Checked AndAlso Me.ChS3Refresh.Checked
    End Sub
    Private Sub ChS3Refresh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChS3Refresh.CheckedChanged
        Me.CmbS3Refresh.Enabled = Me.ChEnableS3.Checked AndAlso Me.ChS3Refresh.Checked
    End Sub

    Private Sub SetUserTab()
        Try
            ' If there is no Admin entry, FindStringExact returns -1, which clears the selection.
            Me.LstUsers.SelectedIndex = Me.LstUsers.FindStringExact("Admin")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Replacing Text raises TextChanged again, so proper-casing (for example "bob smith" becomes
    ''' "Bob Smith") takes one pass and the list lookup runs on the next. The caret is put back
    ''' because replacing Text moves it.
    ''' </summary>
    Private Sub TxtUserName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserName.TextChanged
        If Me.TxtUserName.Text <> StrConv(Me.TxtUserName.Text, VbStrConv.ProperCase) Then
            Dim selStart As Int32 = Me.TxtUserName.SelectionStart
            Me.TxtUserName.Text = StrConv(Me.TxtUserName.Text, VbStrConv.ProperCase)
            Me.TxtUserName.SelectionStart = selStart
        Else
            If Me.TxtUserName.Text.Trim <> Me.LstUsers.SelectedValue Then

                ' userslock marks a name not in the list while the index moves to -1. This makes
                ' LstUsers_SelectedIndexChanged treat it as a new user instead of overwriting the
                ' text box.
                Me.userslock = (Me.LstUsers.FindStringExact(Me.TxtUserName.Text.Trim) = -1)
                Me.LstUsers.SelectedIndex = Me.LstUsers.FindStringExact(Me.TxtUserName.Text.Trim)
                If Me.userslock Then
                    Me.LstUsers.SelectedIndex = -1
                    Me.userslock = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pending edits are committed to the current Users row before the binding position follows the
    ''' list, so the bound permission controls show the selected user. Admin's permissions cannot be
    ''' edited, and since Remove follows PanUserPer, Admin cannot be removed either. An exception is
    ''' handled like a new name.
    ''' </summary>
    Private Sub LstUsers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstUsers.SelectedIndexChanged

        Try
            Me.BindingContext.Item(Me.DsPropertiesData, "Users").EndCurrentEdit()
            If Me.BindingContext.Item(Me.DsPropertiesData, "Users").Position <> Me.LstUsers.SelectedIndex Then
                Me.BindingContext.Item(Me.DsPropertiesData, "Users").Position = Me.LstUsers.SelectedIndex
            End If
            If Me.userslock Then
                Me.PanUserPer.Enabled = False
                Me.BtUserAdd.Enabled = True
            Else
                If Me.TxtUserName.Text.Trim <> Me.LstUsers.SelectedValue Then
                    Me.TxtUserName.Text = CType(Me.LstUsers.SelectedValue, String)
                End If
                Me.PanUserPer.Enabled = (Me.TxtUserName.Text <> "Admin")
                Me.BtUserAdd.Enabled = False
            End If
        Catch ex As Exception
            Me.PanUserPer.Enabled = False
            Me.BtUserAdd.Enabled = True
        End Try
        ' Clearing a password needs an existing user with passwords turned on.
        Me.BtUserClearPassword.Enabled = Me.ChUserPassOn.Checked AndAlso Not Me.BtUserAdd.Enabled
        Me.BtUserRemove.Enabled = Me.PanUserPer.Enabled
    End Sub
    Private Sub ChUserPassOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChUserPassOn.CheckedChanged
        Me.BtUserClearPassword.Enabled = Me.ChUserPassOn.Checked AndAlso Not Me.BtUserAdd.Enabled
    End Sub
    Private Sub ChUserOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChUserOn.CheckedChanged
        Me.GrUser.Enabled = Me.ChUserOn.Checked
        Me.ChUserPassOn.Enabled = Me.ChUserOn.Checked
    End Sub
    ''' <summary>
    ''' A new row gets password 0 and the permission flags from the check boxes. A name already in
    ''' the list adds nothing, and the existing entry is selected instead.
    ''' </summary>
    Private Sub BtUserAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtUserAdd.Click
        Dim u As String = Me.TxtUserName.Text.Trim
        If Me.LstUsers.FindStringExact(u) = -1 Then
            Me.DsPropertiesData.Users.AddUsersRow(u, 0, Me.ChUserList.Checked, Me.ChUserDetail.Checked, Me.ChUserLIDetail.Checked, Me.ChUserUpdate.Checked, Me.ChUserScanner.Checked, Me.ChUserFilters.Checked, Me.ChUserData.Checked, Me.ChUserUsers.Checked)
        End If
        Me.LstUsers.SelectedIndex = Me.LstUsers.FindStringExact(u)
    End Sub
    Private Sub BtUserRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtUserRemove.Click
        Dim u As String = Me.TxtUserName.Text.Trim
        Try
            ' The row is found by name, since removed rows stay in the table and no longer match
            ' the list index. A name not in the table gives Nothing, and the throw is swallowed.
            Me.DsPropertiesData.Users.FindByName(u).Delete()
            ' Setting the index to -1 runs LstUsers_SelectedIndexChanged, which can blank the text
            ' box; writing the name back keeps it visible.
            Me.LstUsers.SelectedIndex = -1
            Me.TxtUserName.Text = u
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtUserClearPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtUserClearPassword.Click
        Dim u As String = Me.TxtUserName.Text.Trim

        Try
            ' Password 0 is also the value BtUserAdd gives new rows. An unknown name gives
            ' Nothing, and the throw is swallowed.
            Me.DsPropertiesData.Users.FindByName(u).Password = 0
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtUserDisplay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserDisplay.TextChanged
        ' Writing Text back raises TextChanged again, which then stores the same value. CInt
        ' rounds to even, so "2.5" is kept as 2.
        If Not IsNumeric(Me.TxtUserDisplay.Text) Then
            Me.TxtUserDisplay.Text = CStr(Me.m_dspcnt)
        Else
            Try
                Me.m_dspcnt = CInt(Me.TxtUserDisplay.Text)
            Catch ex As OverflowException
                ' A number outside 0 to 255 goes back to the last accepted value as well.
                Me.TxtUserDisplay.Text = CStr(Me.m_dspcnt)
            End Try
        End If
    End Sub



    Private Sub base_Suspend() Handles base.Suspend
        ' ScanTest is cleared whenever base raises Suspend.
        ScanTest = False
    End Sub

    Private Sub CmbS3Refresh_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbS3Refresh.SelectedIndexChanged
        ' This handler has no loading check, so it also writes S3Interval while stored values are
        ' loaded.
        Me.DsPropertiesData.DataCF(0).S3Interval = CStr(Me.CmbS3Refresh.SelectedItem)
    End Sub
End Class
