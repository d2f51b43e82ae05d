' Replaces null SiteName and BinName values in every checked-out line row with empty strings,
' editing the rows in place.
Partial Class DeviceData
    Partial Class CheckedOutLinesDataTable
        Public Sub FixupSiteNames()
            For Each cline As CheckedOutLinesRow In Rows
                ' The Is...Null test must come first, because a typed-row getter throws when its
                ' column holds DBNull.
                If cline.IsSiteNameNull Then
                    cline.SiteName = String.Empty
                End If
                If cline.IsBinNameNull Then
                    cline.BinName = String.Empty
                End If
            Next
        End Sub
    End Class
End Class
