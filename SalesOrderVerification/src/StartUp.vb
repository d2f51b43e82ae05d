Imports System.IO
Imports Verification

Module StartUp

#Region " Main Entry Point "

    ''' <summary>
    ''' Sets what the verification program needs (its folder and version, its database beside it
    ''' and the sales-order back end) and starts it.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        Globals.AppPath = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
        Globals.Version = Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        ' The connection is the type Globals.DbConn is declared with (the OLE DB classes Verification
        ' is built with). A missing database file starts empty; the main window makes its tables.
        Globals.DbConn = Activator.CreateInstance(GetType(Globals).GetField("DbConn").FieldType, _
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(Globals.AppPath, "Verification.mdb"))
        Globals.base = New SalesOrderBase

        Globals.VMain()
    End Sub

#End Region

End Module
