Imports System.IO
Imports System.Runtime.CompilerServices

' The programs' windows share one display and one drawing library: the tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Folders for the tests: the repository's root and fresh temporary folders.</summary>
Friend Module TestFiles
    ''' <summary>The repository's root: the folder above this source file's.</summary>
    Function RepoRoot(<CallerFilePath> Optional ByVal source As String = "") As String
        Return Path.GetDirectoryName(Path.GetDirectoryName(source))
    End Function

    ''' <summary>My.Settings of Verification (Friend there), through the settings base class.</summary>
    Function Settings() As Configuration.ApplicationSettingsBase
        Dim t As Type = GetType(Verification.Globals).Assembly.GetType("Verification.My.MySettings")
        Return CType(t.GetProperty("Default", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(Nothing, Nothing), Configuration.ApplicationSettingsBase)
    End Function

    ''' <summary>Runs SQL with positional values on the program's database; the first value it gives.</summary>
    Function Scalar(ByVal sql As String, ParamArray ByVal values() As Object) As Object
        Dim c As Common.DbCommand = Verification.Globals.DbConn.CreateCommand()
        c.CommandText = sql
        For Each v As Object In values
            Dim p As Common.DbParameter = c.CreateParameter()
            p.Value = v
            c.Parameters.Add(p)
        Next
        Verification.Globals.DbConn.Open()
        Try
            Return c.ExecuteScalar()
        Finally
            Verification.Globals.DbConn.Close()
        End Try
    End Function

    Function NewFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath, "vtest-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function
End Module
