' Models one remote device whose files live under a directory on an FTP-style store: its name,
' version and registration code are read from text files there and shown through
' INotifyPropertyChanged properties. The class never touches the store itself; every read, write,
' existence check, delete and transfer is raised as an event, and the host's handlers fill ByRef
' arguments or do the transfer. After the constructor builds the paths, Init must run once to load
' the cached state. CheckUpdates later refreshes that state, and ExportFile uploads into the Data
' folder, each inside a BeginUpdate/EndUpdate pair.
Imports System.IO
Imports System.ComponentModel
Public Class RemoteDevice
    Implements INotifyPropertyChanged

    Event BeginUpdate()
    Event GetFtpFileText(ByVal file As String, ByRef text As String)
    Event PutFtpFileText(ByVal file As String, ByVal text As String)
    Event IsFtpConnected(ByRef connected As Boolean)
    Event FtpFileExists(ByVal file As String, ByRef exists As Boolean)
    Event FtpDeleteFile(ByVal file As String)
    Event EndUpdate()
    Private m_sd, m_pd, m_namefile As String
    Private m_versionfile As String
    Private m_regfile As String
    Private m_exdir As String
    Private m_isdemo As Boolean
    Private m_pver As Integer
    ''' <summary>
    ''' Exceptions from the handler are swallowed, and with no handler attached the result stays
    ''' String.Empty, so callers see a missing file and a failed read the same way.
    ''' </summary>
    Private Function ReadGetFile(ByVal file) As String
        Dim contents As String = String.Empty
        Try
            RaiseEvent GetFtpFileText(file, contents)
        Catch ex As Exception
        End Try
        Return contents
    End Function
    Private Sub WritePutFile(ByVal file As String, ByVal out As String)
        RaiseEvent PutFtpFileText(file, out)
    End Sub
    Private Sub DoBeginFtp()
        RaiseEvent BeginUpdate()
    End Sub
    Private Sub DoEndFtp()
        RaiseEvent EndUpdate()
    End Sub
    ''' <summary>
    ''' Same contract as ReadGetFile: False when the handler throws or nothing handles the event.
    ''' </summary>
    Private ReadOnly Property FileExists(ByVal file As String) As Boolean
        Get
            Dim retv As Boolean = False
            Try
                RaiseEvent FtpFileExists(file, retv)
            Catch ex As Exception
            End Try
            Return retv
        End Get
    End Property
    ''' <summary>
    ''' The serial is the last segment of vdir, and every other path is derived here, so the
    ''' directory layout is fixed for the object's lifetime.
    ''' </summary>
    Sub New(ByVal vdir As String, ByVal isdemo As Boolean, ByVal vversion As Integer)
        m_pver = vversion
        m_isdemo = isdemo
        m_sd = vdir
        m_serial = Path.GetFileName(vdir)
        m_pd = Ftp.PathCombine(vdir, base.FtpAppName)
        m_namefile = Ftp.PathCombine(vdir, "name.txt")
        m_versionfile = Ftp.PathCombine(m_pd, "version.txt")
        m_regfile = Ftp.PathCombine(m_pd, "reg.txt")
        m_exdir = Ftp.PathCombine(m_pd, "Data")
    End Sub
    ''' <summary>
    ''' Sets the fields directly, so no PropertyChanged is raised for this first load. Demo devices
    ''' (UseDefault) start selected like registered ones, and unregistered devices start unselected.
    ''' </summary>
    Public Sub Init()
        m_reg = IsRegistered()
        m_selected = m_reg <> TriState.False
        m_connected = True
        m_name = GetName()
        m_version = GetVersion()
    End Sub
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Protected Sub OnPropertyChanged(ByVal pn As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(pn))
    End Sub
    Private m_selected As Boolean
    Public Property Selected() As Boolean
        Get
            Return m_selected
        End Get
        Set(ByVal value As Boolean)
            ' Selection only changes when m_reg is True or UseDefault, so an unregistered device
            ' cannot be selected.
            If m_reg <> TriState.False Then
                m_selected = value
                OnPropertyChanged("Selected")
            End If
        End Set
    End Property

    Private m_serial As String
    Public ReadOnly Property Serial() As String
        Get
            Return m_serial
        End Get
    End Property
    ''' <summary>
    ''' Empty or blank files give the placeholder. Longer names are cut to 30 characters and trimmed
    ''' again, so a cut that ends on a space yields fewer than 30.
    ''' </summary>
    Private Function GetName() As String
        Dim n As String = ReadGetFile(m_namefile).Trim
        If String.IsNullOrEmpty(n) Then
            n = "Unnamed Device"
        ElseIf n.Length > 30 Then
            Return n.Substring(0, 30).Trim
        End If
        Return n
    End Function
    ''' <summary>
    ''' The cached name and notifications change only when the write did not throw. The False return
    ''' is not used by the Name setter.
    ''' </summary>
    Private Function SetName(ByVal value As String) As Boolean
        Try
            WritePutFile(m_namefile, value.Trim)
            m_name = value.Trim
            OnPropertyChanged("Name")
            OnPropertyChanged("Display")
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    Private m_name As String
    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            ' The comparison is with the untrimmed value, so " Bob" still writes when the cached
            ' name is "Bob".
            If m_name = value Then Exit Property
            SetName(value)
        End Set
    End Property
    Public ReadOnly Property HasName() As Boolean
        Get
            ' A device whose file really contains "Unnamed Device" also reports False.
            Return Not m_name = "Unnamed Device"
        End Get
    End Property
    ''' <summary>
    ''' Same normalisation as GetName, with its own placeholder text.
    ''' </summary>
    Private Function GetVersion() As String
        Dim n As String = ReadGetFile(m_versionfile).Trim
        If String.IsNullOrEmpty(n) Then
            n = "Unknowned"
        ElseIf n.Length > 30 Then
            Return n.Substring(0, 30).Trim
        End If
        Return n
    End Function
    Private Sub SetVersion(ByVal v As String)
        If v = m_version Then Exit Sub
        m_version = v
        OnPropertyChanged("Version")
    End Sub
    Private m_version As String
    Public ReadOnly Property Version() As String
        Get
            Return m_version
        End Get
    End Property
    ''' <summary>
    ''' Not wrapped in Try, so a handler exception leaves CheckUpdates, after EndUpdate has been
    ''' raised.
    ''' </summary>
    Private Function IsConnected() As Boolean
        Dim retv As Boolean
        RaiseEvent IsFtpConnected(retv)
        Return retv
    End Function
    Private Sub SetConnected(ByVal c As Boolean)
        If c = m_connected Then Exit Sub
        m_connected = c
        OnPropertyChanged("Connected")
    End Sub
    Private m_connected As Boolean
    Public ReadOnly Property Connected() As Boolean
        Get
            Return m_connected
        End Get
    End Property
    ''' <summary>
    ''' UseDefault means not registered but a demo. The comparison is case-insensitive, and any
    ''' exception while building or reading the code counts as not registered.
    ''' </summary>
    Private Function IsRegistered() As TriState
        Dim r As Boolean = False
        Try
            r = ReadGetFile(m_regfile).Trim.ToUpper = CRC.CodeWithVersion(m_serial, My.Resources.K1, base.MobileKey2, m_pver).ToUpper
        Catch ex As Exception
        End Try
        If r Then Return TriState.True
        If m_isdemo Then Return TriState.UseDefault
        Return TriState.False
    End Function
    ''' <summary>
    ''' A code that does not match is ignored silently. After writing, the state is re-read from the
    ''' file rather than assumed, so m_reg only becomes True if the stored code reads back
    ''' correctly.
    ''' </summary>
    Public Sub SetReg(ByVal code As String)
        code = code.Trim.ToUpper
        If code = CRC.CodeWithVersion(m_serial, My.Resources.K1, base.MobileKey2, m_pver).ToUpper Then
            Try
                WritePutFile(m_regfile, code)
                SetReg(IsRegistered())
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub SetReg(ByVal c As TriState)
        If c = m_reg Then Exit Sub
        m_reg = c
        OnPropertyChanged("Registered")
    End Sub
    Private m_reg As TriState
    Public ReadOnly Property Registered() As TriState
        Get
            Return m_reg
        End Get
    End Property
    ''' <summary>
    ''' Cached values are refreshed only while connected. Going through the Name setter means a name
    ''' that GetName changed, for example one cut to 30 characters, is written back to the name
    ''' file.
    ''' </summary>
    Public Sub CheckUpdates()
        Try
            DoBeginFtp()
            SetConnected(IsConnected())
            If m_connected Then
                Name = GetName()
                SetVersion(GetVersion())
                SetReg(IsRegistered())
            End If
        Finally
            DoEndFtp()
        End Try

    End Sub
    Public Enum CheckedOutStatus
        YES
        NO
        OTHER
    End Enum
    ''' <summary>
    ''' Any existing file is deleted first, and failures such as the file being absent are ignored.
    ''' A failed write still propagates to the caller, after EndUpdate.
    ''' </summary>
    Public Sub ExportFile(ByVal name As String, ByVal content As String)
        Try
            DoBeginFtp()
            name = Ftp.PathCombine(m_exdir, name)
            Try
                RaiseEvent FtpDeleteFile(name)
            Catch ex As Exception
            End Try
            WritePutFile(name, content)
        Finally
            DoEndFtp()
        End Try

    End Sub
    Public ReadOnly Property Directory() As String
        Get
            Return m_sd
        End Get
    End Property
    Public ReadOnly Property IsDemo() As Boolean
        Get
            Return m_isdemo
        End Get
    End Property
    Public ReadOnly Property Display()
        Get
            Return ToString()
        End Get
    End Property
    Public Overrides Function ToString() As String
        Return String.Format("{0} - {1}", Name, Serial)
    End Function
    ''' <summary>
    ''' A file still in the Data folder is reported as "To Be Loaded". Otherwise the sixth
    ''' tab-separated field of the file's first line in the app folder is returned: for
    ''' "a\tb\tc\td\te\tDone\tx" that is "Done". A first line with fewer than six fields gives
    ''' "Unknown", and a file in neither folder gives "In Process".
    ''' </summary>
    Public Function GetTxnStatus(ByVal filename As String) As String
        If FileExists(Ftp.PathCombine(m_exdir, filename)) Then
            Return "To Be Loaded"
        End If
        Dim status As String
        If FileExists(Ftp.PathCombine(m_pd, filename)) Then
            Try
                status = Split(ReadGetFile(Ftp.PathCombine(m_pd, filename)), vbCrLf, 2)(0).Split(vbTab)(5)
            Catch ex As Exception
                status = "Unknown"
            End Try
        Else
            Return "In Process"
        End If
        Return status
    End Function
    ''' <summary>
    ''' True only means the handler did not throw. It does not confirm that a file existed.
    ''' </summary>
    Public Function DeleteExFile(ByVal filename As String) As Boolean
        Try
            RaiseEvent FtpDeleteFile(GetExFile(filename))
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    Public Function DeleteInFile(ByVal filename As String) As Boolean
        Try
            RaiseEvent FtpDeleteFile(GetInFile(filename))
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    Public Function InfileExists(ByVal filename As String) As Boolean
        Return FileExists(GetInFile(filename))
    End Function
    Private Function GetExFile(ByVal filename As String) As String
        Return Ftp.PathCombine(m_exdir, filename)
    End Function
    ''' <summary>
    ''' The one-argument overload only builds the path in the app folder. The public two-argument
    ''' overload below downloads that file.
    ''' </summary>
    Private Function GetInFile(ByVal filename As String) As String
        Return Ftp.PathCombine(m_pd, filename)
    End Function
    Public ReadOnly Property ExDirectory() As String
        Get
            Return m_exdir
        End Get
    End Property
    Public ReadOnly Property ProDirectory() As String
        Get
            Return m_pd
        End Get
    End Property
    Event GetFile(ByVal src As String, ByVal des As String)
    Event PutFile(ByVal src As String, ByVal des As String)
    ''' <summary>
    ''' Raises GetFile with the remote path as the source and the local path as the destination.
    ''' PutOutFile reverses this, uploading the local file into the Data folder.
    ''' </summary>
    Public Function GetInFile(ByVal filename As String, ByVal localname As String) As Boolean
        Try
            RaiseEvent GetFile(GetInFile(filename), localname)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    Public Function PutOutFile(ByVal filename As String, ByVal localname As String) As Boolean
        Try
            RaiseEvent PutFile(localname, GetExFile(filename))
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
End Class
