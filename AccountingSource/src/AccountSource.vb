Public Class AccountSource
    Implements IAccountSource

#Region "IAccountSource Implementation"

    Public ReadOnly Property AccountingName() As String Implements IAccountSource.AccountingName
        Get
            Return "Accounting"
        End Get
    End Property

    Public ReadOnly Property Assembly() As System.Reflection.Assembly Implements IAccountSource.Assembly
        Get
            ' Uses the runtime type, so a derived class reports its own assembly; Guid and Version
            ' both read from this.
            Return System.Reflection.Assembly.GetAssembly(Me.GetType)
        End Get
    End Property

    Public Sub Close() Implements IAccountSource.Close
    End Sub

    Public Function GetItems(ByVal AltTable As Items.AltBarcodeDataTable, ByVal GrpTable As Items.GroupsDataTable) As Items.ItemsDataTable Implements IAccountSource.GetItems
        ' Both lookup tables are ignored and an empty table is returned.
        Return New Items.ItemsDataTable
    End Function


    Public ReadOnly Property Guid() As System.Guid Implements IAccountSource.Guid
        Get
            Dim Output As Guid
            Try
                ' If the assembly has no GuidAttribute, indexing (0) throws, the exception is
                ' swallowed and the property returns the default Guid value.
                Output = (New Guid(CType(Me.Assembly.GetCustomAttributes(GetType(System.Runtime.InteropServices.GuidAttribute), False)(0), System.Runtime.InteropServices.GuidAttribute).Value))
            Catch ex As Exception
            End Try
            Return Output
        End Get
    End Property

    Public ReadOnly Property IsSetup() As Boolean Implements IAccountSource.IsSetup
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property Name() As String Implements IAccountSource.Name
        Get
            Return "No Accounting System"
        End Get
    End Property

    Public ReadOnly Property Provider() As String Implements IAccountSource.Provider
        Get
            Return "Ixrorel Systems, L.L.C."
        End Get
    End Property

    Public ReadOnly Property Settings() As System.Windows.Forms.Form Implements IAccountSource.Settings
        Get
            ' Each read creates a new form, so the caller owns and must dispose every instance it
            ' gets.
            Return New AccountingSource.DefaultSettings
        End Get
    End Property

    Public ReadOnly Property SettingsType() As System.Type Implements IAccountSource.SettingsType
        Get
            Return GetType(AccountingSource.DefaultSettings)
        End Get
    End Property


    Public ReadOnly Property Version() As System.Version Implements IAccountSource.Version
        Get
            Return Me.Assembly.GetName.Version
        End Get
    End Property
#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' To detect redundant calls
    ''' <summary>
    ''' There is nothing to release, but the flag is still set so repeated Dispose calls do nothing
    ''' extra.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public Shared Function Load(ByVal File As String) As IAccountSource
        Dim SourceAssembly As System.Reflection.Assembly
        Dim Type As Type
        Dim RawHandler As IAccountSource
        Try
            ' LoadFile throws on a missing or invalid file, which sends control to the fallback.
            SourceAssembly = System.Reflection.Assembly.LoadFile(File)
            'Fix for a possible bug in reflection
            System.Threading.Thread.Sleep(0)
        Catch ex As Exception
            RawHandler = New AccountSource
            GoTo Done
        End Try
        If SourceAssembly Is Nothing Then
            RawHandler = New AccountSource
        Else
            Dim TypeList() As Type
            Try
                ' GetTypes fails as a whole if any type cannot be loaded, and the entire assembly
                ' is then rejected rather than scanned partly.
                TypeList = SourceAssembly.GetTypes()
            Catch ex As Exception
                RawHandler = New AccountSource
                GoTo Done
            End Try

            For Each SourceType As Type In TypeList
                If SourceType.IsPublic AndAlso Not SourceType.IsAbstract Then
                    ' The interface is matched by name only, ignoring case, so a same-named
                    ' interface from another namespace also qualifies.
                    Type = SourceType.GetInterface("IAccountSource", True)
                    If Not Type Is Nothing Then
                        Type = Nothing
                        Try
                            ' Needs a public parameterless constructor; a throwing constructor or
                            ' failed cast falls back at once without trying later types.
                            RawHandler = CType(Activator.CreateInstance(SourceAssembly.GetType(SourceType.ToString)), IAccountSource)
                        Catch ex As Exception
                            RawHandler = New AccountSource
                            GoTo Done
                        End Try
                        ' The first type that yields an instance wins, in the order GetTypes
                        ' returns them.
                        If Not RawHandler Is Nothing Then
                            GoTo Done
                        End If
                    End If
                End If
            Next
            ' Reached only when no type in the assembly produced an instance.
            RawHandler = New AccountSource
        End If
Done:
        SourceAssembly = Nothing
        ' Init runs exactly once on whatever is returned, the fallback included; an exception here
        ' is not caught.
        RawHandler.Init()
        Return RawHandler
    End Function


    Public Event IsSetupChanged As IAccountSource.IsSetupChangedEventHandler Implements IAccountSource.IsSetupChanged

    Public Sub Init() Implements IAccountSource.Init
    End Sub

    Public Function GetEmployees() As String() Implements IAccountSource.GetEmployees
        ' An empty array rather than Nothing, so callers can iterate without a null check.
        Return (New String() {})
    End Function

    Public ReadOnly Property CurrentSourceName() As String Implements IAccountSource.CurrentSourceName
        Get
            Return ""
        End Get
    End Property

    Public Event CurrentSourceNameChanged As IAccountSource.CurrentSourceNameChangedEventHandler Implements IAccountSource.CurrentSourceNameChanged

    Public ReadOnly Property SourceLabel() As String Implements IAccountSource.SourceLabel
        Get
            Return "Connection"
        End Get
    End Property

    Public Function Open(Optional ByVal [readonly] As Boolean = True) As Boolean Implements IAccountSource.Open
        ' Always False, so callers treat this source as never connected, whatever the readonly
        ' flag.
        Return False
    End Function

    Public Function SetInvCount(ByVal Memo As String, ByVal Updates As Items.InvUpdatesDataTable) As String Implements IAccountSource.SetInvCount
        ' An empty string comes back and the updates are not applied.
        Return ""
    End Function

    Public ReadOnly Property CanDisplayInvCount() As Boolean Implements IAccountSource.CanDisplayInvCount
        Get
            Return False
        End Get
    End Property

    Public Sub DisplayInvCount(ByVal txnid As String) Implements IAccountSource.DisplayInvCount
    End Sub

    Public Function SetBarcodes(ByVal Updates As Items.BarcodeUpdatesDataTable) As Boolean Implements IAccountSource.SetBarcodes
        ' False signals the barcode updates were not stored.
        Return False
    End Function

    Public ReadOnly Property HasAltBarcodes() As Boolean Implements IAccountSource.HasAltBarcodes
        Get
            Return False
        End Get
    End Property
End Class
