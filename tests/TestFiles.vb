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

    Function NewFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath, "vtest-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function
End Module
