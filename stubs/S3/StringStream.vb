' Stand-in for the maker's in-memory text stream (S3.StringStream): a stream over a string, so that
' callers can keep a file's text in a setting. New(text) reads that text (UTF-8); when the stream is
' closed, Save hands its whole content back as text, once.
Imports System.IO
Imports System.Text

Public Class StringStream
    Inherits MemoryStream

    Public Event Save(ByVal s As String)
    Private m_saved As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal s As String)
        If Not String.IsNullOrEmpty(s) Then
            Dim b As Byte() = New UTF8Encoding(False).GetBytes(s)
            Write(b, 0, b.Length)
            Position = 0
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not m_saved Then
            m_saved = True
            ' The reader drops a byte order mark that a writer may have put first.
            Using r As New StreamReader(New MemoryStream(ToArray()), Encoding.UTF8, True)
                RaiseEvent Save(r.ReadToEnd())
            End Using
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
