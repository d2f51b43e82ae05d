Imports System.IO
Imports AccountingSource

''' <summary>
''' An example connector: the "accounting system" is the folder books\ beside this assembly.
''' items.txt holds one item a line (name, barcode, description, group, alternate barcode; tabs
''' between), employees.txt one name a line; counts are added to counts.txt.
''' </summary>
Public Class BooksSource
    Implements IAccountSource

    ''' <summary>
    ''' Set only by Init, so Init must run before any member that builds a file path from it.
    ''' </summary>
    Private m_folder As String

    Public Event IsSetupChanged(ByVal source As Object, ByVal e As EventArgs) Implements IAccountSource.IsSetupChanged
    Public Event CurrentSourceNameChanged(ByVal source As Object, ByVal e As EventArgs) Implements IAccountSource.CurrentSourceNameChanged

    Public Sub Init() Implements IAccountSource.Init
        ' CodeBase is where the file was loaded from, also when the host runs shadow copies.
        m_folder = Path.Combine(Path.GetDirectoryName(New Uri(Me.Assembly.CodeBase).LocalPath), "books")
        ' Raised after the folder is set, so handlers that read CurrentSourceName get the new
        ' folder.
        RaiseEvent CurrentSourceNameChanged(Me, EventArgs.Empty)
    End Sub

    Public ReadOnly Property Assembly() As Reflection.Assembly Implements IAccountSource.Assembly
        Get
            Return Me.GetType.Assembly
        End Get
    End Property

    Public ReadOnly Property Name() As String Implements IAccountSource.Name
        Get
            Return "Text Books"
        End Get
    End Property

    Public ReadOnly Property AccountingName() As String Implements IAccountSource.AccountingName
        Get
            Return "Text files"
        End Get
    End Property

    Public ReadOnly Property Version() As Version Implements IAccountSource.Version
        Get
            ' Follows the version stamped on this assembly, so a rebuild with a new assembly
            ' version changes it.
            Return Me.Assembly.GetName.Version
        End Get
    End Property

    Public ReadOnly Property Provider() As String Implements IAccountSource.Provider
        Get
            Return "Example"
        End Get
    End Property

    Public ReadOnly Property Guid() As Guid Implements IAccountSource.Guid
        Get
            Return Guid.Empty
        End Get
    End Property

    Public ReadOnly Property Settings() As Form Implements IAccountSource.Settings
        Get
            ' Each get builds a new form whose title shows the folder; the caller owns it and must
            ' dispose it, as the host's Using does.
            Return New Form With {.Text = "Books folder: " & m_folder}
        End Get
    End Property

    Public ReadOnly Property SettingsType() As Type Implements IAccountSource.SettingsType
        Get
            Return GetType(Form)
        End Get
    End Property

    Public ReadOnly Property IsSetup() As Boolean Implements IAccountSource.IsSetup
        Get
            ' Only items.txt is required: a missing employees.txt yields no names, and counts.txt
            ' is created by the first count.
            Return File.Exists(ItemsFile)
        End Get
    End Property

    Public ReadOnly Property SourceLabel() As String Implements IAccountSource.SourceLabel
        Get
            Return "Folder"
        End Get
    End Property

    Public ReadOnly Property CurrentSourceName() As String Implements IAccountSource.CurrentSourceName
        Get
            ' The full books folder path, which the host prints after the "Folder" label.
            Return m_folder
        End Get
    End Property

    Public ReadOnly Property CanDisplayInvCount() As Boolean Implements IAccountSource.CanDisplayInvCount
        Get
            ' False, in step with DisplayInvCount doing nothing.
            Return False
        End Get
    End Property

    Public ReadOnly Property HasAltBarcodes() As Boolean Implements IAccountSource.HasAltBarcodes
        Get
            ' True because GetItems fills the alternate table from each line's fifth field.
            Return True
        End Get
    End Property

    Private ReadOnly Property ItemsFile() As String
        Get
            ' Shared by IsSetup, GetItems and SetBarcodes, so all of them read and write the same
            ' file.
            Return Path.Combine(m_folder, "items.txt")
        End Get
    End Property

    Public Function Open(Optional ByVal [readonly] As Boolean = True) As Boolean Implements IAccountSource.Open
        ' Nothing is held open, so success only means items.txt exists, and Close has nothing to
        ' release.
        Return IsSetup
    End Function

    Public Sub Close() Implements IAccountSource.Close
    End Sub

    Public Function GetItems(ByVal AltTable As Items.AltBarcodeDataTable, ByVal GrpTable As Items.GroupsDataTable) As Items.ItemsDataTable Implements IAccountSource.GetItems
        Dim list As New Items.ItemsDataTable
        ' Throws if items.txt is missing, so call this only after Open has returned True.
        For Each line As String In File.ReadAllLines(ItemsFile)
            ' Four extra tabs ensure at least five fields on a short line, e.g. "Widget<tab>123"
            ' splits into Widget, 123 and four empty strings. Fields after the fifth are ignored.
            Dim f() As String = (line & vbTab & vbTab & vbTab & vbTab).Split(CChar(vbTab))
            ' Blank lines and lines with no name are skipped.
            If f(0) = "" Then Continue For
            list.AddItemsRow(f(0), f(1), f(2))
            ' Groups go into the caller's table once each; a quote is doubled for the filter, so
            ' Bob's is matched as 'Bob''s'.
            If f(3) <> "" AndAlso GrpTable.Select("Name = '" & f(3).Replace("'", "''") & "'").Length = 0 Then GrpTable.AddGroupsRow(f(3))
            ' The alternate barcode is tied to the item by name.
            If f(4) <> "" Then AltTable.AddAltBarcodeRow(f(4), f(0))
        Next
        Return list
    End Function

    Public Function GetEmployees() As String() Implements IAccountSource.GetEmployees
        Dim file As String = Path.Combine(m_folder, "employees.txt")
        ' A missing file gives an empty list rather than an error; lines of an existing file are
        ' returned as they are, blanks included.
        If Not IO.File.Exists(file) Then Return New String() {}
        Return IO.File.ReadAllLines(file)
    End Function

    ''' <summary>Adds the count to counts.txt and returns its number there.</summary>
    Public Function SetInvCount(ByVal Memo As String, ByVal Updates As Items.InvUpdatesDataTable) As String Implements IAccountSource.SetInvCount
        Dim file As String = Path.Combine(m_folder, "counts.txt")
        Dim n As Integer = 1
        ' Each earlier count wrote one header line starting with "#", so two earlier counts give n
        ' = 3.
        If IO.File.Exists(file) Then n += Array.FindAll(IO.File.ReadAllLines(file), Function(l) l.StartsWith("#")).Length
        ' Header line: "#", the number, the sortable local time and the memo, separated by tabs.
        Dim text As New Text.StringBuilder("#" & n & vbTab & Now.ToString("s") & vbTab & Memo & vbCrLf)
        For Each row As Items.InvUpdatesRow In Updates
            ' One line per item, name and count separated by a tab, under its header.
            text.Append(row.ItemName & vbTab & row.Count & vbCrLf)
        Next
        ' Appends, creating the file on the first count, so earlier counts are kept.
        IO.File.AppendAllText(file, text.ToString)
        Return CStr(n)
    End Function

    ''' <summary>Gives each named item its new barcode in items.txt.</summary>
    Public Function SetBarcodes(ByVal Updates As Items.BarcodeUpdatesDataTable) As Boolean Implements IAccountSource.SetBarcodes
        Dim lines() As String = File.ReadAllLines(ItemsFile)
        For i As Integer = 0 To lines.Length - 1
            ' No padding here: a line with only a name has one field and is left as it is.
            Dim f() As String = lines(i).Split(CChar(vbTab))
            For Each row As Items.BarcodeUpdatesRow In Updates
                ' Every update row is checked, so when two rows name the same item the later one
                ' wins; names not found change nothing.
                If f.Length > 1 AndAlso f(0) = row.ItemName Then f(1) = row.Barcode
            Next
            ' Rejoined with tabs, so the other fields and unmatched lines are written back as
            ' read.
            lines(i) = String.Join(vbTab, f)
        Next
        ' The whole file is rewritten with the updated lines.
        File.WriteAllLines(ItemsFile, lines)
        Return True
    End Function

    Public Sub DisplayInvCount(ByVal txnid As String) Implements IAccountSource.DisplayInvCount
    End Sub

    ''' <summary>
    ''' Each file call opens and closes its file itself, so there is nothing to release here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
