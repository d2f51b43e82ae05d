' Starts the counting application and keeps its shared state: the device, the data set, the
' current user and type, and one instance of every screen. Main allows only a single running
' instance, shows a splash screen, loads data, builds the screens and runs the message loop on the
' current screen. Screens switch through ShowForm, which indexes the Forms array by FormsType.
' Settings are read from and written to a registry key that is specific to the major version. The
' data directory sits under the executable's folder.
Option Explicit On

Imports DeviceBase
Imports System.IO
Imports System.Text
Imports Microsoft.Win32

Partial Public Class StartUp
    Inherits Control

    ''' <summary>
    ''' Set once in Main, after the StartUp instance has been created and before LoadData runs.
    ''' </summary>
    Public Shared Device As IDevice
    ''' <summary>
    ''' The order must match the FormsType values 0 to 5, because ShowForm and Main use the enum
    ''' value as the array index.
    ''' </summary>
    Private Shared Forms() As MForm
    Private Shared sp As Splash
    ''' <summary>
    ''' Holds the single StartUp instance, which owns Db and is reached through the shared Data
    ''' property.
    ''' </summary>
    Shared This As StartUp
    Private Shared m_CU As String
    Private Shared m_CT As String
    Private Shared CurrentForm As FormsType = FormsType.Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' When the database is missing from DataDir, it is moved there from the assembly's folder.
        ' Any failure is ignored, so the application continues without it.
        If Not File.Exists(DataDir & "\MobileInv.sdf") Then
            Try
                Directory.CreateDirectory(DataDir)
                File.Move(Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase) & "\MobileInv.sdf", DataDir & "\MobileInv.sdf")
            Catch ex As Exception

            End Try
        End If

        'Add any initialization after the InitializeComponent() call.

    End Sub
    Private WithEvents Db As DBMobileInv
    Public Shared Sub Main()
        If SingleInstance.IsInstanceRunning("InventoryCount") Then
            Return
        End If
        sp = New Splash
        sp.Show()
        sp.Refresh()
        This = New StartUp
        Device = DefaultDevice.GetNewDevice(AppDir)
        LoadData()
        Forms = New MForm() _
        {
        New Main(), _
        New FrmLogin, _
        New FrmCount, _
        New FrmEndCount, _
        New FrmView, _
        New FrmTransfer
        }
        ' Application.Run below uses CurrentForm rather than Main directly, so it starts on
        ' whichever screen was shown last.
        ShowForm(FormsType.Main)

        ' After sp is set to Nothing, UpdateSplash does nothing.
        sp.Dispose()
        sp = Nothing
        Try
            Application.Run(Forms(CType(CurrentForm, Integer)))
        Finally
            SingleInstance.CloseProgram()
        End Try
    End Sub
    Public Shared Sub ShowForm(ByVal frm As FormsType)
        CurrentForm = frm
        ' None disposes every screen and ends the message loop. It is the only path here that
        ' exits.
        If frm = FormsType.None Then
            For Each f As Form In Forms
                f.Dispose()
            Next
            Forms = Nothing
            SingleInstance.CloseProgram()
            Application.Exit()
            Return
        End If
        Forms(CType(frm, Integer)).Init()
        Forms(CType(frm, Integer)).Show()
    End Sub
    Public Shared Sub UpdateSplash()
        If sp IsNot Nothing Then
            sp.Focus()
            sp.Next()
        End If

    End Sub

#Region " Component Designer generated code "


    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    Private Sub InitializeComponent()
        Me.Db = New DBMobileInv()
        Me.SuspendLayout()
        '
        'Db
        '
        Me.Db.CaseSensitive = True
        Me.Db.DataSetName = "DBMoblieInv"
        Me.Db.Prefix = ""
        Me.Db.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.ResumeLayout(False)

    End Sub

#End Region

    Public Shared ReadOnly Property Data() As DBMobileInv
        Get
            Return This.Db
        End Get
    End Property
    ''' <summary>
    ''' Shows the current user, the count type and the start time of the current inventory, one per
    ''' line.
    ''' </summary>
    Public Shared Sub who()
        Dim s As New StringBuilder(m_CU)
        s.Append(vbCrLf)
        s.Append(m_CT)
        s.Append(vbCrLf)
        s.Append(This.Db.CurInv.StartTime)
        MsgBox(s.ToString, MsgBoxStyle.Information, "Who")
    End Sub
    Public Shared Property CurrentUser() As String
        Get
            Return m_CU
        End Get
        Set(ByVal value As String)
            ' The name is stored trimmed and in upper case, so " bob " becomes "BOB". Only a
            ' non-empty name is added to Users.
            m_CU = value.Trim.ToUpper
            If m_CU.Length > 0 Then
                Data.Users.AddUser(m_CU)
            End If
        End Set
    End Property
    Public Shared Property CurrentType() As String
        Get
            Return m_CT
        End Get
        Set(ByVal value As String)
            m_CT = value
        End Set
    End Property
    Public Shared Function GetRegKey(ByVal key As String, Optional ByVal [default] As String = "") As String
        Dim n As RegistryKey = Nothing
        Dim r As String
        Try
            ' The key name ends with the major version, so a 3.x build reads a different key from
            ' a 2.x build.
            n = Registry.LocalMachine.OpenSubKey("Software\ZalleFen\Mobile Inventory Count " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major)
            ' A missing key leaves n as Nothing and throws. Any exception returns [default].
            r = n.GetValue(key, [default]).ToString
        Catch ex As Exception
            r = [default]
        Finally
            ' The nested Try is needed because n is still Nothing when opening the key failed.
            Try
                n.Close()
            Catch exx As Exception

            End Try

        End Try
        Return r
    End Function

    Public Shared Sub SetRegKey(ByVal key As String, ByVal value As String)
        Dim n As RegistryKey = Nothing
        Try
            n = Registry.LocalMachine.CreateSubKey("Software\ZalleFen\Mobile Inventory Count " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major)
            n.SetValue(key, value)
        Catch ex As Exception
            ' A write failure is reported in a message box titled with the key name, and nothing
            ' is rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, key)

        Finally
            Try
                n.Close()
            Catch exx As Exception

            End Try

        End Try
    End Sub

    Public Shared ReadOnly Property DataDir() As String
        Get
            Return AppDir & "\DATA"
        End Get
    End Property
    Public Shared ReadOnly Property AppDir() As String
        Get
            ' Converting CodeBase through Uri.LocalPath turns the file URI into a plain folder
            ' path.
            Return Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase).LocalPath)
        End Get
    End Property


    Public Shared WriteOnly Property Bind() As Object
        Set(ByVal value As Object)
            Try

                ' Passes the value to the Count screen as a Boolean. Cast errors, or a call made
                ' before Forms exists, are silently ignored.
                CType(Forms(CType(FormsType.Count, Integer)), FrmCount).Bind = CType(value, Boolean)

            Catch
            End Try
        End Set
    End Property
End Class ' end StartUp

Public Enum FormsType
    FromDefault = -2
    None = -1
    Main = 0
    Login = 1
    Count = 2
    EndCount = 3
    ''' <summary>
    ''' Implicitly 4 and 5, matching the positions in the Forms array. FromDefault and None are not
    ''' array indices.
    ''' </summary>
    View
    Transfer
End Enum
