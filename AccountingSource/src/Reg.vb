' Reads and writes string settings under a HKEY_LOCAL_MACHINE key. The key's path joins a fixed
' vendor folder with the executing assembly's product name and major version, so a product
' "Counter" at version 2.5 uses "..._2". An optional Section names a subkey below it. Reads fall
' back to the default on any failure, while writes let failures reach the caller.
Option Explicit On
Option Strict On

Module Reg
    Public Function GetProgKeyStr(ByVal Key As String, Optional ByVal [Default] As String = "", Optional ByVal Section As String = "") As String
        Dim regKey As Microsoft.Win32.RegistryKey = Nothing
        Try
            ' A missing key makes OpenSubKey return Nothing, so the later GetValue throws and the
            ' Catch returns Default. A missing product attribute fails the same way at the index
            ' (0).
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Ixrorel Systems L.L.C.\" & CType(System.Reflection.Assembly.GetExecutingAssembly.GetCustomAttributes(GetType(System.Reflection.AssemblyProductAttribute), False)(0), System.Reflection.AssemblyProductAttribute).Product & "_" & CType(System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major, String))
            If Section <> "" Then
                ' The parent is kept only so it can be closed once the child key replaces regKey.
                Dim parentKey As Microsoft.Win32.RegistryKey = regKey
                Try
                    regKey = regKey.OpenSubKey(Section)
                Finally
                    parentKey.Close()
                End Try
            End If
            GetProgKeyStr = CType(regKey.GetValue(Key, [Default]), String)
        Catch ex As Exception
            GetProgKeyStr = [Default]
        Finally
            ' regKey can still be Nothing here, so Close is wrapped to stop its error from
            ' replacing the result.
            Try
                regKey.Close()
            Catch ex As Exception
            End Try
        End Try
    End Function

    Public Sub SetProgKeyStr(ByVal Key As String, ByVal value As String, Optional ByVal Section As String = "")
        Dim regKey As Microsoft.Win32.RegistryKey = Nothing
        Try
            ' CreateSubKey builds any missing part of the path. A failure, such as no right to
            ' write the key, goes up to the caller.
            regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Ixrorel Systems L.L.C.\" & CType(System.Reflection.Assembly.GetExecutingAssembly.GetCustomAttributes(GetType(System.Reflection.AssemblyProductAttribute), False)(0), System.Reflection.AssemblyProductAttribute).Product & "_" & CType(System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major, String))
            If Section <> "" Then
                ' The parent key is closed as soon as the Section subkey has been created or
                ' opened in its place.
                Dim parentKey As Microsoft.Win32.RegistryKey = regKey
                Try
                    regKey = regKey.CreateSubKey(Section)
                Finally
                    parentKey.Close()
                End Try
            End If
            regKey.SetValue(Key, value)
        Finally
            Try
                ' Close is guarded because regKey is Nothing if CreateSubKey failed, and that
                ' error must be the one that propagates.
                regKey.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub
End Module
