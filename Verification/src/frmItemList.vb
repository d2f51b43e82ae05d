''' <summary>
''' Shows item rows in a grid whose spare columns are named and revealed from custom field rows; the
''' close button dismisses the form.
''' </summary>
Friend Class FrmItemList

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Globals.base.SetupHelp(HelpProvider, Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public WriteOnly Property ItemList() As QBData.ItemListDataTable
        Set(ByVal value As QBData.ItemListDataTable)

            ' Only the grid's predefined columns are shown, so every custom field column must
            ' already exist.
            DG.AutoGenerateColumns = False
            If (Not value Is Nothing) Then
                DG.DataSource = value
            Else
                DG.DataSource = Nothing
            End If

        End Set
    End Property
    Public WriteOnly Property CFNames() As QBData.CustomFieldsRow()
        Set(ByVal value As QBData.CustomFieldsRow())
            If (Not value Is Nothing) Then
                Dim cfR As Integer
                For cfR = 0 To value.Length - 1
                    ' Custom field i fills column i+2, leaving the first two columns untouched;
                    ' three names fill columns 2, 3 and 4.
                    DG.Columns(cfR + 2).HeaderText = value(cfR).Name
                    DG.Columns(cfR + 2).Visible = True
                Next

            End If

        End Set
    End Property

    Private Sub BtClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClose.Click
        Me.Close()
    End Sub

End Class
