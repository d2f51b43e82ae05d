' Shows the About dialog, filling its labels from the shared Globals.base object and the program
' version. It enables the update button only when the updater reports an update. The Updater
' property builds a new updater on every access, so the constructor's check and each button click
' query it separately.
Option Explicit On 
Imports System.IO
Friend Class FrmAbout

    Public Sub New()
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Text = "About " + [Globals].base.ProgramName
        Me.Label1.Text = [Globals].base.ProgramName
        Me.Label3.Text = "For " + [Globals].base.AccountingSystem
        Me.LblVersions.Text = "Version: " + [Globals].Version
        Me.TxtCmpVer.Text = [Globals].base.GetVersions("")

        Try
            Me.LblCopy.Text = CType(System.Reflection.Assembly.GetAssembly([Globals].base.GetType).GetCustomAttributes(GetType(System.Reflection.AssemblyCopyrightAttribute), False)(0), System.Reflection.AssemblyCopyrightAttribute).Copyright + " " + CType(System.Reflection.Assembly.GetAssembly([Globals].base.GetType).GetCustomAttributes(GetType(System.Reflection.AssemblyCompanyAttribute), False)(0), System.Reflection.AssemblyCompanyAttribute).Company

		Catch ex As System.Exception

		End Try

        [Globals].base.SetupHelp(Me.HelpProvider, Me)

        Me.BtUpdate.Enabled = Updater.HasUpdate()
	End Sub

    Private ReadOnly Property Updater() As SmartScanApplicationUpdater.Updater
        Get
            Dim ProductName As String
            Dim ProductVersion As Version
            ' Looks for InvEssentials.exe in the parent of the startup folder; when it is present,
            ' that assembly's version, read without running it, is reported instead of this
            ' program's.
            Dim IE As String = Path.Combine(Path.GetDirectoryName(Application.StartupPath), "InvEssentials.exe")
            If File.Exists(IE) Then
                ProductName = "Inventory Essentials"
                ProductVersion = System.Reflection.Assembly.ReflectionOnlyLoadFrom(IE).GetName.Version
            Else
                ProductName = [Globals].base.ProgramName
                ProductVersion = New Version([Globals].Version)
            End If
            Return New SmartScanApplicationUpdater.Updater(ProductName, ProductVersion)
        End Get
    End Property


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtUpdate.Click
        Updater.ShowUpdatePageIfNewer()
    End Sub
End Class
