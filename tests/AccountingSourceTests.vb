Imports System.IO
Imports AccountingSource
Imports Xunit

''' <summary>The accounting-source library (AccountingSource): the connector loader and the registry settings.</summary>
Public Class AccountingSourceTests

    ''' <summary>The folder the test's assemblies were built into (TextBooks.dll is copied there).</summary>
    Private Shared Function OutputFolder() As String
        ' CodeBase is a file URI for the place the assembly was loaded from, and LocalPath turns
        ' it into a plain folder path; TextBooks.dll is expected in that same folder.
        Return Path.GetDirectoryName(New Uri(GetType(AccountSource).Assembly.CodeBase).LocalPath)
    End Function

    <Fact>
    Public Sub LoadPicksTheConnectorTypeOrFallsBack()
        ' Loading TextBooks.dll must yield the type Connector.BooksSource, which must open and
        ' fill at least one item row into the two tables passed in.
        Using source As IAccountSource = AccountSource.Load(Path.Combine(OutputFolder, "TextBooks.dll"))
            Assert.Equal("Connector.BooksSource", source.GetType.FullName)
            Assert.True(source.Open())
            Dim alt As New Items.AltBarcodeDataTable
            Dim groups As New Items.GroupsDataTable
            Assert.True(source.GetItems(alt, groups).Rows.Count > 0)
        End Using
        ' No file, and an assembly without a connector type.
        For Each file As String In New String() {Path.Combine(TestFiles.NewFolder, "none.dll"), GetType(CrystalDecisions.CrystalReports.Engine.ReportDocument).Assembly.Location}
            ' A missing file and an assembly with no connector type must both give a plain
            ' AccountSource that will not open and that carries the default settings text.
            Using source As IAccountSource = AccountSource.Load(file)
                Assert.IsType(Of AccountSource)(source)
                Assert.False(source.Open())
                Assert.Equal("Default Accounting Settings", source.Settings.Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub RegSettingsRoundTrip()
        ' A fresh GUID used as a value name can't already exist, so the first read must return the
        ' default "none".
        Dim value As String = Guid.NewGuid.ToString
        Assert.Equal("none", Reg.GetProgKeyStr(value, "none", "Tests"))
        Reg.SetProgKeyStr("Value", value, "Tests")
        ' The same name "Value" is written with and without the "Tests" subkey, and each read must
        ' return its own value, so the two places must not overwrite each other.
        Reg.SetProgKeyStr("Value", "top " & value)
        Assert.Equal(value, Reg.GetProgKeyStr("Value", "none", "Tests"))
        Assert.Equal("top " & value, Reg.GetProgKeyStr("Value"))
    End Sub
End Class
