Partial Friend Class frmNewName

    Public Sub New(ByVal deviceid As String, ByRef ds As DeviceData, Optional ByVal isTerm As Boolean = False)
        MyBase.New()
        DsDeviceData = ds
        m_deviceid = deviceid
        m_isTerm = isTerm
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        If isTerm Then
            ' TextChanged keeps the scan terminal wording when it rewrites Label1.
            Label1.Text = "&Enter New Scan Terminal Name"
        End If
        Base.SetupHelp(Me.HelpProvider, Me)
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Dim m_deviceid As String
    Dim m_isTerm As Boolean

    Private Sub frmNewName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the device is not found, the error is ignored and the designer default "Device"
            ' stays.
            TextBox1.Text = DsDeviceData.DeviceList.FindByID(m_deviceid).Name
        Catch ex As Exception
        End Try
        TestNewName(TextBox1.Text)
    End Sub

    Private DsDeviceData As DeviceData

    ''' <summary>
    ''' Returns True if Name is free as given. Otherwise it sets the ByRef Name to a free one and
    ''' returns False.
    ''' </summary>
    Private Function GetNewName(ByRef Name As String) As Boolean
        ' if the user selected a duplicate name (which is possible) make up a
        ' new one...
        '
        Dim base As String, finder As Integer

        base = Name
        If TestNewName(Name) = True Then Return True

        ' test to see if the device name is appended with a numeric value,
        ' if so, strip it off...
        '
        For finder = Name.Length - 1 To 0 Step -1
            If Not IsNumeric(Name.Substring(finder)) Then Exit For
            base = Name.Substring(0, finder)
        Next

        ' at this point 'base' holds just the name of the device, stripped
        ' of any numerics that might be at tht end
        '
        ' now, use a loop to generate names based on the base and see if they
        ' are unique. if so, use it, otherwise iterate until we find a unique
        ' name...
        '
        finder = 0
        Do
            finder += 1
            ' For example, base "Scanner" tries "Scanner1", then "Scanner2", and so on.
            Name = base & finder
        Loop While TestNewName(Name) = False
        Return False
    End Function

    Private Function TestNewName(ByVal nname As String) As Boolean
        Dim row() As System.Data.DataRow

        ' disallow duplicate names...
        '
        Try
            ' Apostrophes are doubled so a name containing one still forms a valid DataTable
            ' Select filter.
            row = DsDeviceData.DeviceList.Select("Name = '" & nname.Replace("'", "''") & "'")
            ' A single match is allowed only when its first column equals this device's ID, so
            ' keeping the current name passes. If an exception is thrown, the result stays False
            ' and the name counts as taken.
            Return (row.GetLength(0) = 0) Or _
                   (row.GetLength(0) = 1 AndAlso row.GetValue(0).Item(0) = m_deviceid)
        Catch ex As Exception

        End Try

    End Function

    Private Sub BtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCancel.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim prompt As String = If(m_isTerm, "&Enter New Scan Terminal Name", "&Enter New Device Name")
        If TestNewName(TextBox1.Text) Then
            BtOk.Enabled = True
            Label1.Text = prompt
        Else
            BtOk.Enabled = False
            Label1.Text = "Current Name Entered Already In Use" & ControlChars.NewLine & prompt
        End If
    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click

        DsDeviceData.DeviceList.FindByID(m_deviceid).Name = TextBox1.Text

        Me.Close()
    End Sub

End Class
