Imports System.IO

Partial Public Class StartUp

    ''' <summary>
    ''' Fills the tables from the text files in the DATA folder, which is made when missing so that
    ''' the users added and the counts saved have a place. The splash shows each file's progress.
    ''' </summary>
    Private Shared Sub LoadData()
        If Not Directory.Exists(DataDir) Then Directory.CreateDirectory(DataDir)
        sp.MessageMode = True
        With Data
            .Types.Fill(True, AddressOf sp.UpdateStatus)
            .Users.Fill(True, AddressOf sp.UpdateStatus)
            .ItemList.Fill(True, AddressOf sp.UpdateStatus)
            .AltBarcode.Fill(True, AddressOf sp.UpdateStatus)
            .Settings.Fill(True, AddressOf sp.UpdateStatus)
        End With
        sp.MessageMode = False
    End Sub
End Class
