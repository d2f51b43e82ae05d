' Builds the properties form: the constructor takes the shared base object from Globals, creates
' the designer controls, resets the tabs and makes a new serial port. It then points the form's
' OleDb data commands at the shared DbConn connection, attaches help and drops the users tab when
' base reports no users. Dispose frees the designer component container before the base form. The
' fields are the WithEvents controls for the column choosers and the scanner settings.
Imports System.Runtime.InteropServices
Imports System.text
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing.Printing


Partial Friend Class FrmProperties
    Inherits System.Windows.Forms.Form

    Private WithEvents CmbMemoSource As System.Windows.Forms.ComboBox

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        ' base must be set here, because SetupHelp and the HasUsers check further down read it.
        base = Globals.base

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' ResetTabs runs only after InitializeComponent, since the tab pages exist only once the
        ' designer code has built them.
        ResetTabs()
        ' loading is set to False once the controls and tabs are in place, and stays False for the
        ' rest of the constructor.
        loading = False

        ' The port is only created here; nothing in this constructor opens it or applies the
        ' scanner combo settings to it.
        ComPort = New System.IO.Ports.SerialPort

        'Fix error in CE
        OleDbDeleteCommand2.Connection = DbConn
        OleDbDeleteCommand3.Connection = DbConn
        OleDbDeleteCommand4.Connection = DbConn
        OleDbInsertCommand2.Connection = DbConn
        OleDbInsertCommand3.Connection = DbConn
        OleDbInsertCommand4.Connection = DbConn
        OleDbSelectCommand2.Connection = DbConn
        OleDbSelectCommand3.Connection = DbConn
        OleDbSelectCommand4.Connection = DbConn
        OleDbUpdateCommand2.Connection = DbConn
        OleDbUpdateCommand3.Connection = DbConn
        OleDbUpdateCommand4.Connection = DbConn
        ' The plain commands 5 to 8 and the first command set get the same connection, so every
        ' command assigned here uses the single DbConn object.
        OleDbCommand5.Connection = DbConn
        OleDbCommand6.Connection = DbConn
        OleDbCommand7.Connection = DbConn
        OleDbCommand8.Connection = DbConn
        OleDbDeleteCommand1.Connection = DbConn
        OleDbInsertCommand1.Connection = DbConn
        OleDbSelectCommand1.Connection = DbConn
        OleDbUpdateCommand1.Connection = DbConn

        'Add Help
        base.SetupHelp(HelpProvider, Me)
        ' When HasUsers is False the users page is removed from Tabs, but the TabPageUsers field
        ' still holds it.
        If base.HasUsers = False Then
            Tabs.TabPages.Remove(TabPageUsers)
        End If
        ' m_saved is cleared last, so the form opens with nothing marked as saved.
        m_saved = False

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Try

            Catch ex As Exception
            End Try

            ' components is Nothing when the designer added no components, so it is checked before
            ' Dispose is called.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed whether disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Buttons and list boxes that move columns between the available and shown lists, for both the
    ''' list view and the detail view.
    ''' </summary>
    Private WithEvents BtClose As System.Windows.Forms.Button
    Private WithEvents BtSave As System.Windows.Forms.Button
    Private WithEvents BtClearAll As System.Windows.Forms.Button
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents LBListShown As System.Windows.Forms.ListBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents LBListAvailible As System.Windows.Forms.ListBox
    Private WithEvents BtListAdd As System.Windows.Forms.Button
    Private WithEvents BtListRemove As System.Windows.Forms.Button
    Private WithEvents BtListDown As System.Windows.Forms.Button
    Private WithEvents BtListUp As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents LBDetailAvailible As System.Windows.Forms.ListBox
    Private WithEvents BtDetailDown As System.Windows.Forms.Button
    Private WithEvents BtDetailUp As System.Windows.Forms.Button
    Private WithEvents BtDetailRemove As System.Windows.Forms.Button
    Private WithEvents BtDetailAdd As System.Windows.Forms.Button
    Private WithEvents LBDetailShown As System.Windows.Forms.ListBox
    Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Serial port, baud, data bits, parity and stop bit choices for the scanner, together with the
    ''' scan test controls below.
    ''' </summary>
    Private WithEvents GrScannerSerialSettings As System.Windows.Forms.GroupBox
    Private WithEvents CmbScannerPort As System.Windows.Forms.ComboBox
    Private WithEvents ChScannerManual As System.Windows.Forms.CheckBox
    Private WithEvents RbScannerSerial As System.Windows.Forms.RadioButton
    Private WithEvents RbScannerKey As System.Windows.Forms.RadioButton
    Private WithEvents CmbScannerBaud As System.Windows.Forms.ComboBox
    Private WithEvents CmbScannerDataBits As System.Windows.Forms.ComboBox
    Private WithEvents CmbScannerParity As System.Windows.Forms.ComboBox
    Private WithEvents CmbScannerStopBits As System.Windows.Forms.ComboBox
    Private WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents BtScanTest As System.Windows.Forms.Button
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents TxtScanTextHistory As System.Windows.Forms.TextBox
    Private WithEvents ChSendAck As System.Windows.Forms.CheckBox
    Private WithEvents TxtScanText As System.Windows.Forms.TextBox
    Private WithEvents ChCRLF As System.Windows.Forms.CheckBox
    Private WithEvents ChFlow As System.Windows.Forms.CheckBox

#End Region
End Class
