' Stand-in for the maker's e-mail helper (IxrorelRegisterLib2005.Email). Send sends nothing: it
' opens the user's mail client on a mailto: link with the recipient, subject and body filled in
' (xdg-open on Linux, the shell on Windows); it throws when no mail client can be opened.
Public Class Email
    Public [To] As String
    Public Subject As String
    Public Body As String

    Public Sub Send()
        Dim link As String = "mailto:" & [To] & "?subject=" & Uri.EscapeDataString(If(Subject, "")) & "&body=" & Uri.EscapeDataString(If(Body, ""))
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & link & """")
        Else
            Process.Start(link)
        End If
    End Sub
End Class
