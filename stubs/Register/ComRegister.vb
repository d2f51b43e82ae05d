' Stand-in for the maker's licence check (IxrorelRegisterLib2005.ComRegister, also named
' BausRegisterLib2005.ComRegister), which asks the licence records of a program. There is no
' licence server here, and the stand-in always refuses: no program is registered, no licence key is
' ever found (every key reads as an empty string, so the copy number is absent and callers that
' read it as a number get -1). The demo period runs as an unregistered install's does: it starts the
' first time a program asks for it on this machine (the date is kept in a file under the local
' application data) and lasts the number of demo days the caller names; after that GetDemoDayLeft
' is below 0. The callers' own demo logic follows from that.
Public Class ComRegister
    Private ReadOnly m_name As String
    Private ReadOnly m_days As Integer

    Public Sub New(ByVal name As String, ByVal appVer As Integer, ByVal version As Byte, ByVal flag As Boolean)
        m_name = name & "_" & version
        m_days = appVer
    End Sub

    Public ReadOnly Property IsRegistered() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Function ProgKeyStr(ByVal key As String) As String
        Return String.Empty
    End Function

    Public Function HiddenProgKeyStr(ByVal key As String) As String
        Return String.Empty
    End Function

    Public Function GetWinKeyStr(ByVal key As String) As String
        Return String.Empty
    End Function

    ''' <summary>The demo days left, counted from this program's first demo day here.</summary>
    Public Function GetDemoDayLeft() As Integer
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ComRegister")
        Dim file As String = IO.Path.Combine(folder, m_name & ".txt")
        Dim first As Date
        If Not IO.File.Exists(file) OrElse Not Date.TryParse(IO.File.ReadAllText(file), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, first) Then
            first = Date.Today
            IO.Directory.CreateDirectory(folder)
            IO.File.WriteAllText(file, first.ToString("yyyy-MM-dd"))
        End If
        Return m_days - CInt((Date.Today - first).TotalDays)
    End Function
End Class
