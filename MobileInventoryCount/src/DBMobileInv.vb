' Exposes the first inventory header row and converts line breaks and tabs to and from bracketed
' text markers.
Partial Class DBMobileInv
    ReadOnly Property CurInv as InvHeadRow
        get
            ' Assumes InvHead holds at least one row.
            return InvHead.Rows(0)
        End get
    End Property
    Shared Function RemoveSymbols(byval f As String) As String
        if f.IndexOf("<"c)=-1 then return f
        return f.Replace("<crlf>",chr(13)+chr(10)) _
            .Replace("<tab>",chr(9)) _
            .Replace("<cr>",chr(13)) _
            .Replace("<lf>",chr(10))
    End Function
    Shared Function AddSymbols(byval f As String) As String
        ' The CR+LF pair is replaced first, so "a\r\nb" becomes "a<crlf>b" rather than
        ' "a<cr><lf>b".
        return f.Replace(chr(13)+chr(10),"<crlf>") _
            .Replace(chr(9),"<tab>") _
            .Replace(chr(13),"<cr>") _
            .Replace(chr(10),"<lf>")
    End Function
End Class
