''' <summary>
''' Turns each folder under a storage root into a bindable CloudDevice, and each device reads and
''' writes its own files through the shared LocalS3Service. The list takes the subdirectories of the
''' root, builds a CloudDevice for each folder and calls Init before adding it, so the name and
''' registration are loaded from deviceinfo.txt before a grid binds to the device. Each device keeps
''' its paths under its own folder: a pending folder for outgoing files, a closed folder for
''' returned ones, and the info and version files. Registration compares a stored code with one
''' computed from the serial and keys, and decides whether the device can be selected.
''' </summary>
Public Class CloudDeviceList
    Inherits System.ComponentModel.BindingList(Of CloudDevice)

    Implements IDisposable

    Private m_s3 As New LocalS3Service

    Private m_isdemo As Boolean
    Private m_pver As Integer
    Private m_bucketname As String
    Public Sub New(ByVal vs3 As LocalS3Service, ByVal isdemo As Boolean, ByVal vversion As Integer)

        ' Bound controls may edit rows but may not add or remove them, so items only come in
        ' through AddDevice.
        Me.AllowEdit = True
        Me.AllowNew = False
        Me.AllowRemove = False

        m_isdemo = isdemo
        m_pver = vversion

        m_s3 = vs3

    End Sub
    ''' <summary>
    ''' Does nothing when the service is invalid. It does not check for serials already in the list;
    ''' AddNewItems is the variant that skips folders already listed.
    ''' </summary>
    Public Sub Load()
        If m_s3.IsValid = False Then
            Return
        End If

        Dim l = m_s3.ListDirectories(m_s3.Root)
        For Each d As String In l
            Me.AddDevice(New CloudDevice(m_s3, d, m_isdemo, m_pver))
        Next
    End Sub
    ''' <summary>
    ''' Adds at most one device per call. It stops at the first folder whose serial is not yet
    ''' listed and returns True. It returns False when no folder is new or the service is invalid,
    ''' so a caller that wants every new folder calls it until it returns False.
    ''' </summary>
    Public Function AddNewItems() As Boolean
        If m_s3.IsValid = False Then
            Return False
        End If

        Dim l = m_s3.ListDirectories(m_s3.Root)
        For Each d As String In l
            If Me.FindBySerial(d) Is Nothing Then
                Me.AddDevice(New CloudDevice(m_s3, d, m_isdemo, m_pver))
                Return True
            End If
        Next
        Return False
    End Function
    Private Sub AddDevice(ByVal d As CloudDevice)
        ' Init reads the device's info file before Add raises ListChanged, so Name, Registered and
        ' Selected are already set when a grid sees the new row.
        d.Init()
        Me.Add(d)
    End Sub
    Public Function FindBySerial(ByVal d As String) As CloudDevice
        ' Only the last path segment of d is compared, ignoring case under the current culture, so
        ' "root/dev1" matches a device whose serial is "DEV1".
        Dim serial As String = System.IO.Path.GetFileName(d)
        For Each cd In Me
            If serial.Equals(cd.Serial, StringComparison.CurrentCultureIgnoreCase) Then
                Return cd
            End If
        Next
        Return Nothing
    End Function


    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only drops the reference to the shared service; the service itself is not disposed here.
        If Me.disposedValue = False Then
            If disposing Then
                If m_s3 IsNot Nothing Then
                    m_s3 = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
''' <summary>
''' One device folder under the storage root. It raises PropertyChanged for Selected, Name, Display,
''' Version and Registered so bound grids refresh.
''' </summary>
Public Class CloudDevice
    Implements System.ComponentModel.INotifyPropertyChanged

    Public Enum CheckedOutStatus
        YES
        NO
        OTHER
    End Enum

    Private m_sd As String
    Private m_isdemo As Boolean
    Private m_pver As Integer

    Private m_s3 As LocalS3Service
    Private m_outdir As String
    Private m_indir As String
    Private m_infofile As String
    Private m_versionfile As String

    Private Function ReadGetFile(ByVal file As String) As String
        Return m_s3.ReadFile(file)
    End Function
    Private Sub WritePutFile(ByVal file As String, ByVal out As String)
        m_s3.AddFile(file, out)
    End Sub

    Private ReadOnly Property FileExists(ByVal file As String) As Boolean
        Get
            Return m_s3.FileExists(file)
        End Get
    End Property

    Public Sub New(ByVal vs3 As LocalS3Service, ByVal vdir As String, ByVal isdemo As Boolean, ByVal vversion As Integer)
        m_s3 = vs3
        m_pver = vversion 'pk file version
        m_isdemo = isdemo
        ' The folder path is Root joined with the directory name. The raw directory name itself
        ' becomes the serial, which is used for registration codes and for lookup.
        m_sd = Ftp.PathCombine(vs3.Root, vdir)
        m_serial = vdir

        m_outdir = Ftp.PathCombine(m_sd, "pending")
        m_indir = Ftp.PathCombine(m_sd, "closed")
        m_infofile = Ftp.PathCombine(m_sd, "deviceinfo.txt")
        m_versionfile = Ftp.PathCombine(m_sd, "version.txt")
    End Sub
    Public Sub Init()
        ' deviceinfo.txt holds the name on its first line and the registration code on its second,
        ' separated by CRLF in the same way UpdateInfo writes them. A one-line file leaves m_regv
        ' unset.
        Dim d As String() = Split(ReadGetFile(m_infofile), vbCrLf)
        m_name = GetName(d(0))
        If d.Length > 1 Then
            m_regv = d(1)
        End If
        m_reg = IsRegistered()

        ' Registered devices and demo devices start selected; only devices whose state is False
        ' start unselected.
        m_selected = m_reg <> TriState.False
    End Sub
    Event PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub OnPropertyChanged(ByVal pn As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(pn))
    End Sub

#Region "Data"

#Region "Selected"
    Private m_selected As Boolean
    Public Property Selected() As Boolean
        Get
            Return m_selected
        End Get
        Set(ByVal value As Boolean)
            ' On a device whose state is False, a change of selection is ignored and no
            ' PropertyChanged is raised, so the device stays unselected.
            If m_reg = TriState.False Then
                Return
            End If

            m_selected = value
            OnPropertyChanged("Selected")
        End Set
    End Property
#End Region
#Region "Key"
    Private m_serial As String
    Public ReadOnly Property Serial() As String
        Get
            Return m_serial
        End Get
    End Property

#End Region
#Region "Name"

    Private m_name As String 'Name

    Private Function GetName(ByVal s As String) As String
        If String.IsNullOrEmpty(s) Then
            Return "Unnamed Device"
        End If
        ' Names longer than 30 characters are cut to their first 30 characters and then trimmed.
        ' For example, a 35-character name keeps its first 30 characters, minus any trailing
        ' spaces.
        If s.Length > 30 Then
            Return s.Substring(0, 30).Trim()
        End If
        Return s
    End Function
    Private Sub UpdateInfo() 'update name to file
        ' Rewrites both lines of the info file, so changing the name keeps the stored registration
        ' code, and storing a code keeps the name.
        WritePutFile(m_infofile, m_name & vbCrLf & m_regv)
    End Sub
    Private Function SetName(ByVal value As String) As Boolean
        Try
            ' m_name is set before the write. If the write throws, the in-memory name keeps the
            ' new value, no change events are raised and False is returned.
            m_name = value
            UpdateInfo()
            OnPropertyChanged("Name")
            OnPropertyChanged("Display")
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal value As String)
            ' Assigning the same name does nothing, so there is no file write.
            If m_name = value Then Return
            SetName(value)
        End Set
    End Property

    Public ReadOnly Property HasName() As Boolean
        Get
            ' Compares against the placeholder that GetName uses when the first line is empty.
            Return m_name <> "Unnamed Device"
        End Get
    End Property
#End Region
#Region "Version"

    Private m_vloaded As Boolean = False
    Private m_version As String = "Unknowned"

    Private Function GetVersion() As String
        Dim ret As String = ReadGetFile(m_versionfile).Trim()
        If String.IsNullOrEmpty(ret) Then
            Return "Unknowned"
        End If
        If ret.Length > 30 Then
            Return ret.Substring(0, 30).Trim()
        End If
        Return ret
    End Function
    Private Sub UpdateVersion()
        ' The version is read at most once per instance: after the version file has been found and
        ' read, later calls return at once. Until the file exists, Version stays "Unknowned" and
        ' each call checks again.
        If m_vloaded Then
            Return
        End If

        If FileExists(m_versionfile) = False Then
            Return
        End If
        m_version = GetVersion()
        m_vloaded = True
        OnPropertyChanged("Version")
    End Sub
    Public ReadOnly Property Version() As String
        Get
            Return m_version
        End Get
    End Property

#End Region

#Region "Register"

    Private m_regv As String
    Private m_reg As TriState

    Private Function IsRegistered() As TriState
        Dim ret As Boolean = False
        Try
            ' The computed code is upper-cased before comparing, while m_regv is compared exactly
            ' as it was read from the file. Any exception while computing leaves ret False.
            ret = m_regv = CRC.CodeWithVersion(m_serial, My.Resources.K1, Globals.base.MobileKey2, m_pver).ToUpper()
        Catch ex As Exception
        End Try

        ' A matching code gives True. Otherwise a demo device gets UseDefault, which still counts
        ' as selectable, and any other device gets False.
        If ret Then
            Return TriState.True
        ElseIf m_isdemo Then
            Return TriState.UseDefault
        Else
            Return TriState.False
        End If
    End Function
    Public Sub SetReg(ByVal code As String)
        ' The entered code is trimmed and upper-cased first, so " abc " is checked as "ABC". A
        ' code that doesn't match is ignored, and no event is raised.
        code = code.Trim().ToUpper()

        If code = CRC.CodeWithVersion(m_serial, My.Resources.K1, Globals.base.MobileKey2, m_pver).ToUpper() Then
            m_regv = code
            Try
                UpdateInfo()
                ' Re-evaluates through IsRegistered instead of setting True directly; the TriState
                ' overload raises Registered only when the state really changes. If the write
                ' throws, the exception is swallowed and m_regv keeps the new code in memory.
                SetReg(IsRegistered())
            Catch ex As Exception
            End Try

        End If
    End Sub
    Private Sub SetReg(ByVal c As TriState)
        If c <> m_reg Then
            m_reg = c
            OnPropertyChanged("Registered")
        End If
    End Sub
    Public ReadOnly Property Registered() As TriState
        Get
            Return m_reg
        End Get
    End Property

#End Region


#End Region

    Public Sub CheckUpdates()
        UpdateVersion()
    End Sub
    Public Sub ExportFile(ByVal name As String, ByVal content As String)
        name = Ftp.PathCombine(m_outdir, name)
        Me.WritePutFile(name, content)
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
    Public ReadOnly Property Display() As Object
        Get
            ' Mirrors ToString ("Name - Serial"); SetName raises "Display" so bound cells using it
            ' refresh.
            Return Me.ToString
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return String.Format("{0} - {1}", Me.Name, Me.Serial)
    End Function
#Region "Txn files"
    Public Function GetTxnStatus(ByVal filename As String) As String
        ' A file in closed takes precedence over one in pending. A name found in neither folder is
        ' reported as "In Process".
        If Me.InfileExists(filename) Then
            Return "Returned"
        ElseIf Me.OutFileExists(filename) Then
            Return "Pending"
        End If

        Return "In Process"
    End Function

    Public Function DeleteOutFile(ByVal filename As String) As Boolean
        Return m_s3.DeleteFile(GetOutFile(filename))
    End Function
    Public Function DeleteInFile(ByVal filename As String) As Boolean
        Return m_s3.DeleteFile(GetInFile(filename))
    End Function

    Public Function InfileExists(ByVal filename As String) As Boolean
        Return Me.FileExists(Me.GetInFile(filename))
    End Function
    Public Function OutFileExists(ByVal filename As String) As Boolean
        Return Me.FileExists(Me.GetOutFile(filename))
    End Function

    Private Function GetOutFile(ByVal filename As String) As String
        Return Ftp.PathCombine(m_outdir, filename)
    End Function
    Private Function GetInFile(ByVal filename As String) As String
        Return Ftp.PathCombine(m_indir, filename)
    End Function

    Public Function GetInFile(ByVal filename As String, ByVal localname As String) As Boolean
        Dim content As String = ReadGetFile(GetInFile(filename))
        ' Missing or empty remote content returns False without creating the local file. A failed
        ' local write also returns False.
        If String.IsNullOrEmpty(content) Then
            Return False
        End If

        Try
            System.IO.File.WriteAllText(localname, content)
            Return True
        Catch ex As Exception
        End Try

        Return False
    End Function

    Public Function PutOutFile(ByVal filename As String, ByVal localname As String) As Boolean
        ' Read and upload errors are not caught here, so they reach the caller; otherwise the
        ' method returns True.
        WritePutFile(GetOutFile(filename), System.IO.File.ReadAllText(localname))
        Return True
    End Function

    Public Function ListOutFiles() As List(Of String)
        Return m_s3.ListFiles(m_outdir)
    End Function

    Public Function ListInFiles() As List(Of String)
        Return m_s3.ListFiles(m_indir)
    End Function

#End Region
End Class
