' Stand-in for the maker's device activation code (CRC.CodeWithVersion), against which a typed or
' stored activation code is compared. There is no licence server here, and the stand-in always
' refuses: the code it returns holds a line break and a lone UTF-16 surrogate half. A one-line text
' box holds no line break, a line of a file split at line breaks holds none either, and text read
' from a file is decoded without lone surrogates, so no code a user types or a device stores can
' equal it, in any letter case.
Public NotInheritable Class CRC
    Private Sub New()
    End Sub

    Public Shared Function CodeWithVersion(ByVal serial As String, ByVal key As String, ByVal mobileKey2 As String, ByVal version As Integer) As String
        Return vbCrLf & ChrW(&HD800)
    End Function
End Class
