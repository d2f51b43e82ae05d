''' <summary>
''' Indexes controls by their Name so they can be looked up by string. Only the controls passed in
''' are added, not their children, and a second control with the same name makes Hashtable.Add
''' throw. The indexer returns Nothing for a name it doesn't hold.
''' </summary>
Public Class ControlHashTable

    Private h As New Hashtable()

    Public Sub New(ByVal ctrls As System.Windows.Forms.Control.ControlCollection)
        AddRange(ctrls)
    End Sub
    Public Sub New(ByVal ctrls As Control())
        AddRange(ctrls)
    End Sub
    Public Sub AddRange(ByVal ctrls As System.Windows.Forms.Control.ControlCollection)
        ' A null collection is ignored rather than causing an exception.
        If ctrls Is Nothing Then
            Return
        End If

        For Each ctrl As Control In ctrls
            Add(ctrl)
        Next
    End Sub

    Public Sub AddRange(ByVal ctrls As Control())
        If ctrls Is Nothing Then
            Return
        End If
        For Each ctrl As Control In ctrls
            Add(ctrl)
        Next
    End Sub
    Public Sub Add(ByVal ctrl As Control)
        h.Add(ctrl.Name, ctrl)
    End Sub

    Public Function Contains(ByVal Name As String) As Boolean
        Return h.Contains(Name)
    End Function

    Public Function ContainsKey(ByVal Name As String) As Boolean
        Return h.ContainsKey(Name)
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return h.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Name As String) As Control
        Get
            Try
                Return h.Item(Name)
            Catch ex As Exception
            End Try
            Return Nothing
        End Get
    End Property
End Class
