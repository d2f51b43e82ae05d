' Lets the user edit per-module launch settings held in the shared m_apps object and opens support
' links. The constructor passes m_apps to Ds.Fill, the grid reads rows through BS, and edits to a
' row's Path or Window update that row's Version or Type in Ds_ModuleColumnChanged. Edits go back
' to m_apps only through Ds.Save when OK is clicked. The loading flag stops the column-change
' handler from running while rows are filled or a path is put back.
Imports IxrorelRegisterLib2005.IxrorelRegister
Imports System.Text
Imports IxrorelIPC
Imports System.Windows.Forms


Partial Public Class FrmOptions

    ''' <summary>
    ''' Starts True so that columns set during Ds.Fill in the constructor do not recompute Version
    ''' and Type.
    ''' </summary>
    Dim loading As Boolean = True
    Dim m_apps As IxrorelIPC.CommonSettings(Of AppsList)

    ''' <summary>
    ''' m_apps is assigned before Ds.Fill reads it, and loading is cleared only after the fill, so
    ''' later edits are the only ones that trigger recomputation.
    ''' </summary>
    Public Sub New(ByVal apps As CommonSettings(Of AppsList))
        ' This call is required by the Windows Form Designer.
        m_apps = apps
        InitializeComponent()
        Ds.Fill(m_apps)

        ' Add any initialization after the InitializeComponent() call.
        loading = False

        ' Visited state comes from user settings, which the two link handlers set after a
        ' successful click.
        Me.LinkLabel1.LinkVisited = My.Settings.EmailVisited
        Me.LinkLabel2.LinkVisited = My.Settings.WebpageVisited

    End Sub

    ''' <summary>
    ''' The image column's raw value is the module name, which is swapped for its icon; any name not
    ''' listed falls back to the generic app icon.
    ''' </summary>
    Private Sub DG_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DG.CellFormatting
        'Called when Cell Data is being populated.

        Dim column As Integer = e.ColumnIndex

        'Sets the module icon shown in the image column (DGCAppImage) from the module name.
        If column = DGCAppImage.Index Then
            Dim appName As String = CStr(e.Value)

            If appName = "SmartScan Inventory Count" Then
                e.Value = My.Resources.IC
            ElseIf appName = "SmartScan Purchase Order Verification" Then
                e.Value = My.Resources.POV
            ElseIf appName = "SmartScan Sales Order Verification" Then
                e.Value = My.Resources.SOV
            ElseIf appName = "SmartScan Invoice Verification" Then
                e.Value = My.Resources.IV
            ElseIf appName = "SmartScan Sales Receipt Verification" Then
                e.Value = My.Resources.SRV
            ElseIf appName = "SmartScan Credit Memo Verification" Then
                e.Value = My.Resources.CMV
            ElseIf appName = "SmartScan Verification Look Up" Then
                e.Value = My.Resources.LU
            Else
                e.Value = My.Resources.app
            End If
            ' Setting FormattingApplied stops the grid from trying to convert the image value any
            ' further.
            e.FormattingApplied = True
        End If
    End Sub


    Private Sub DGCBrowse_ButtonPressed(ByVal r As Integer) Handles DGCBrowse.ButtonPressed
        Dim row As DSOptions.ModuleRow
        Dim newFile As String

        ' If index r cannot be resolved to a row, the click is ignored.
        Try
            row = Me.Row(r)
        Catch ex As Exception
            Return
        End Try

        ' Opens the dialog on the row's current path.
        OpenFileBox.FileName = row.Path

        If OpenFileBox.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            newFile = OpenFileBox.FileName
            Dim oldPath As String = row.Path

            ' If assigning the new path throws, the old path is put back with loading set, so the
            ' handler does not recompute Version and Type again during the revert.
            Try
                row.Path = newFile
            Catch ex As Exception
                loading = True
                row.Path = oldPath
                loading = False
                MsgBox("Could Not Use Program: " & ex.Message, MsgBoxStyle.Critical, "Error")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Default property: form(r) maps a grid index through BS's DataRowView to the typed module
    ''' row; any item that is not a DataRowView fails the cast.
    ''' </summary>
    Default Public ReadOnly Property Row(ByVal r As Integer) As DSOptions.ModuleRow
        Get
            Return CType(CType(BS.Item(r), DataRowView).Row, DSOptions.ModuleRow)
        End Get
    End Property

    ''' <summary>
    ''' Version is the file's product major version, or 0 when the file is missing; CByte throws if
    ''' the major part is above 255.
    ''' </summary>
    Private Sub UpdatePath(ByVal r As Inventory_Essentials.DSOptions.ModuleRow)
        If System.IO.File.Exists(r.Path) Then
            r.Version = _
                CByte( _
                    FileVersionInfo.GetVersionInfo(r.Path).ProductMajorPart)
        Else
            r.Version = 0
        End If
    End Sub
    ''' <summary>
    ''' A Nothing or empty window name means the main window is used; any other value means a window
    ''' lookup.
    ''' </summary>
    Private Sub UpdateWindow(ByVal r As DSOptions.ModuleRow)
        If String.IsNullOrEmpty(r.Window) Then
            r.Type = AppsList.AppInfo.AppType.MainWindow
        Else
            r.Type = AppsList.AppInfo.AppType.FindWindow
        End If

    End Sub

    Private Sub Ds_ModuleColumnChanged(ByVal e As System.Data.DataColumnChangeEventArgs) Handles Ds.ModuleColumnChanged
        If loading Then Return
        Select Case e.Column.ColumnName
            Case "Path"
                ' Uses ProposedValue because the new value is checked while the column change is
                ' still being applied.
                If System.IO.File.Exists(CType(e.ProposedValue, String)) Then
                    CType(e.Row, DSOptions.ModuleRow).Version = _
                        CByte( _
                            FileVersionInfo.GetVersionInfo(CType(e.ProposedValue, String)).ProductMajorPart)
                Else
                    CType(e.Row, DSOptions.ModuleRow).Version = 0
                End If

            Case "Window"
                If String.IsNullOrEmpty(CType(e.ProposedValue, String)) Then
                    CType(e.Row, DSOptions.ModuleRow).Type = AppsList.AppInfo.AppType.MainWindow
                Else
                    CType(e.Row, DSOptions.ModuleRow).Type = AppsList.AppInfo.AppType.FindWindow
                End If
        End Select
    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        ' Edits reach m_apps only here, so closing by Cancel or the window drops them.
        If Ds.HasChanges Then Ds.Save(m_apps)
        Me.Close()
    End Sub

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim eMail As New IxrorelRegisterLib2005.Email
        ' Fills the body with the running product version so that support messages identify the
        ' build.
        Dim Message As New System.Text.StringBuilder

        eMail.To = LinkLabel1.Text
        eMail.Subject = "Inventory Essentials Support Question"
        Message.Append("Inventory Essentials")
        Message.Append(" Version: ")
        Message.Append(Application.ProductVersion)
        Message.Append(vbNewLine)
        Message.Append("*******************************************************")
        Message.Append(vbNewLine)
        Message.Append(vbNewLine)
        Message.Append("Type Message Here")
        eMail.Body = Message.ToString

        Try
            eMail.Send()
            ' Visited state is set and saved only after Send returns without throwing.
            LinkLabel1.LinkVisited = True
            My.Settings.EmailVisited = True
            My.Settings.Save()

        Catch ex As Exception       'Try & Post Connection Failure Message.
            MsgBox("Could Not Send Message", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' The link text is handed to the shell's default handler; any failure is ignored and
            ' the link stays unvisited.
            System.Diagnostics.Process.Start(LinkLabel2.Text)
            LinkLabel2.LinkVisited = True
            My.Settings.WebpageVisited = True
            My.Settings.Save()
        Catch ex As Exception

        End Try

    End Sub
End Class
