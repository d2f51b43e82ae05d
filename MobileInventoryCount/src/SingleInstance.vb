Module SingleInstance

    Private hMutex As IntPtr = IntPtr.Zero

    Private Declare Function CreateMutex Lib "Coredll" Alias "CreateMutexW" (ByVal lpMutexAttributes As IntPtr, ByVal bInitialOwner As Boolean, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)> ByRef lpName As System.String) As IntPtr

    Private Declare Function ReleaseMutex Lib "Coredll" (ByVal hMutex As IntPtr) As Boolean

    '
    'This function checks if there is another program with the same
    'name already running. If the app is already running, then
    'the function will return True. Else, the function will return
    'false.
    '
    Public Function IsInstanceRunning(ByVal AppName As String) As Boolean

        ' The handle is kept so CloseProgram can release it. The caller owns the mutex only when
        ' no earlier instance created it.
        Try
            hMutex = CreateMutex(IntPtr.Zero, True, AppName)
        Catch ex As DllNotFoundException
            ' Off the handheld there is no Coredll, and no other instance can be known.
            Return False
        End Try

        ' This must be read straight after CreateMutex, because any later native call can
        ' overwrite the last error.
        Dim lRc As Integer = System.Runtime.InteropServices.Marshal.GetLastWin32Error()

        If lRc = 183 Then   ' app already exist.
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Releases only when a handle is stored, and clears it so that a second call does nothing.
    ''' </summary>
    Public Sub CloseProgram()
        If hMutex.Equals(IntPtr.Zero) = False Then
            ReleaseMutex(hMutex)
            hMutex = IntPtr.Zero
        End If
    End Sub

End Module
