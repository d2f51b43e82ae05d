Imports System.IO

''' <summary>
''' The handheld verification program. Each program (sales orders, purchase orders, credit memos)
''' inherits this class with its own names, file pattern and status word, and starts it with
''' Main(AddressOf SetMe). It takes the transaction files the desktop sends, lets the user verify
''' them by scanning, and returns them with their status and scanned quantities.
''' </summary>
Public MustInherit Class Base

#Region " Each program's values "
    ''' <summary>The program's name, the title of its screens.</summary>
    Public MustOverride ReadOnly Property AppName() As String
    ''' <summary>The program's folder as the assembly's CodeBase gives it (a file: URI off the handheld).</summary>
    Public MustOverride ReadOnly Property AppPath() As String
    ''' <summary>The status word of a transaction whose every line is full.</summary>
    Public MustOverride ReadOnly Property Completed() As String
    ''' <summary>The names of the transaction files, e.g. "S*.txt".</summary>
    Public MustOverride ReadOnly Property Pattern() As String
    ''' <summary>The document word shown on the screens, e.g. "S.O.".</summary>
    Public MustOverride ReadOnly Property Transaction() As String
    Public MustOverride ReadOnly Property Version() As String
    ''' <summary>The program's folder under the device's serial on the FTP server.</summary>
    Public MustOverride ReadOnly Property FTPDir() As String
    ''' <summary>The cloud store's bucket.</summary>
    Public MustOverride ReadOnly Property S3Bucket() As String
#End Region

    Public Delegate Function Creator() As Base

    ''' <summary>
    ''' Creates the program's Base with the factory and runs its transaction list until it closes.
    ''' </summary>
    Public Shared Sub Main(ByVal factory As Creator)
        Dim app As Base = factory()
        app.LoadSetup()
        Dim frm As New FrmTxns(app)
        ' The scanner is made after the first form, so that it hands its scans to this thread.
        app.Scanner = ScannerBase.DefaultScanner.GetNewScanner(app.Folder)
        Try
            app.Serial = app.Scanner.SerialNumber
        Catch ex As Exception
            ' The fallback scanner reads the serial from the handheld's kernel.
            app.Serial = String.Empty
        End Try
        Try
            Application.Run(frm)
        Finally
            app.Scanner.Dispose()
        End Try
    End Sub

    ''' <summary>The scanner, loaded from Scanner.dll beside the program.</summary>
    Public Scanner As ScannerBase.IScanner
    ''' <summary>The device's serial number: its folder name on the FTP server and in the cloud.</summary>
    Public Serial As String = String.Empty

    ''' <summary>AppPath as a folder path.</summary>
    Public ReadOnly Property Folder() As String
        Get
            Dim p As String = AppPath
            If p.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then
                p = p.Substring(5)
                ' "\C:\dir" on Windows: the path starts at the drive letter.
                If p.Length > 2 AndAlso p.Chars(2) = ":"c Then p = p.Substring(1)
            End If
            Return p
        End Get
    End Property

    ''' <summary>What the desktop sends (ActiveSync copies into it); SITES.txt and SETTINGS.txt are kept here.</summary>
    Public ReadOnly Property ImportDir() As String
        Get
            Return SubDir("Imports")
        End Get
    End Property

    ''' <summary>The transactions on the handheld, each in its own file (ActiveSync copies out of it).</summary>
    Public ReadOnly Property ExportDir() As String
        Get
            Return SubDir("Exports")
        End Get
    End Property

    Private Function SubDir(ByVal name As String) As String
        Dim d As String = Path.Combine(Folder, name)
        If Not Directory.Exists(d) Then Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>True for a transaction file's name: it matches Pattern and is no sites, settings or version file.</summary>
    Public Function IsTxnFile(ByVal file As String) As Boolean
        Dim n As String = Path.GetFileName(file).ToUpper
        Return n Like Pattern.ToUpper AndAlso n <> "SITES.TXT" AndAlso n <> "SETTINGS.TXT" AndAlso n <> "VERSION.TXT"
    End Function

    ''' <summary>The transactions on the handheld; a file that cannot be read is left out.</summary>
    Public Function GetTxns() As List(Of Txn)
        Dim l As New List(Of Txn)
        For Each f As String In Directory.GetFiles(ExportDir)
            If IsTxnFile(f) Then
                Try
                    l.Add(New Txn(f))
                Catch ex As Exception
                End Try
            End If
        Next
        Return l
    End Function

    Friend Shared Function ReadLines(ByVal file As String) As String()
        If Not IO.File.Exists(file) Then Return New String() {}
        Return IO.File.ReadAllText(file).Replace(vbCr, "").Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

#Region " Sites and settings from the desktop "
    ''' <summary>
    ''' Site names by ListID, from SITES.txt: a line per site, "ListID[TAB PID] TAB Name".
    ''' </summary>
    Public Function Sites() As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        For Each l As String In ReadLines(Path.Combine(ImportDir, "SITES.txt"))
            Dim f() As String = l.Split(ControlChars.Tab)
            If f.Length > 1 Then d(f(0)) = f(f.Length - 1)
        Next
        Return d
    End Function

    ''' <summary>
    ''' The fore and back colours of a line's state, from line 2 of SETTINGS.txt: ARGB values of
    ''' non-scannable, completed and over lines, fore then back. A short line keeps the list's colours.
    ''' </summary>
    Public Function StateColors() As Color()
        Dim c() As Color = {Color.Gray, Color.White, Color.Black, Color.LightGreen, Color.White, Color.Red}
        Dim l() As String = ReadLines(Path.Combine(ImportDir, "SETTINGS.txt"))
        If l.Length > 1 Then
            Dim f() As String = l(1).Split(ControlChars.Tab)
            For i As Integer = 0 To Math.Min(f.Length, 6) - 1
                Try
                    c(i) = Color.FromArgb(CInt(f(i)))
                Catch ex As Exception
                End Try
            Next
        End If
        Return c
    End Function
#End Region

#Region " Transfer setup, set by scanning the desktop's setup sheet "
    ''' <summary>0 ActiveSync, 1 FTP, 2 cloud.</summary>
    Public TranType As Integer
    Public Host As String = String.Empty
    Public User As String = String.Empty
    Public Password As String = String.Empty
    Public Port As Integer = 21
    Public Passive As Boolean = True
    ''' <summary>Shows the +1/-1 keys on the verify screen.</summary>
    Public ShowKeys As Boolean

    ''' <summary>The setup barcodes last scanned, one a line.</summary>
    Private ReadOnly Property SetupFile() As String
        Get
            Return Path.Combine(Folder, "Setup.txt")
        End Get
    End Property

    ''' <summary>Reads the setup kept by SetupScan.</summary>
    Public Sub LoadSetup()
        For Each code As String In ReadLines(SetupFile)
            SetSetup(code)
        Next
    End Sub

    ''' <summary>
    ''' Takes one setup-sheet barcode: "00" type, "01" host, "02" user, "03" password, "04" port,
    ''' "05" passive, "06" show keys, each followed by its value, and keeps it. False for any other barcode.
    ''' </summary>
    Public Function SetupScan(ByVal code As String) As Boolean
        If Not SetSetup(code) Then Return False
        File.WriteAllText(SetupFile, String.Join(vbCrLf, New String() {"00" & TranType, "01" & Host, "02" & User, _
            "03" & Password, "04" & Port, "05" & Passive.ToString, "06" & ShowKeys.ToString}))
        Return True
    End Function

    Private Function SetSetup(ByVal code As String) As Boolean
        If code.Length < 2 Then Return False
        Dim v As String = code.Substring(2)
        Dim n As Integer
        Dim b As Boolean
        Select Case code.Substring(0, 2)
            Case "00"
                If Not Integer.TryParse(v, n) OrElse n < 0 OrElse n > 2 Then Return False
                TranType = n
            Case "01" : Host = v
            Case "02" : User = v
            Case "03" : Password = v
            Case "04"
                If Not Integer.TryParse(v, n) Then Return False
                Port = n
            Case "05"
                If Not Boolean.TryParse(v, b) Then Return False
                Passive = b
            Case "06"
                If Not Boolean.TryParse(v, b) Then Return False
                ShowKeys = b
            Case Else
                Return False
        End Select
        Return True
    End Function
#End Region

End Class
