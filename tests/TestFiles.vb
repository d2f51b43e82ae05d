Imports System.IO

''' <summary>Folders for the tests: the repository's root and fresh temporary folders.</summary>
Friend Module TestFiles
    Function RepoRoot() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(d, "Directory.Build.props"))
            d = Path.GetDirectoryName(d)
        End While
        Return d
    End Function

    Function NewFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath, "vtest-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function
End Module
