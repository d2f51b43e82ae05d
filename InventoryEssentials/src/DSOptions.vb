' Loads module launch settings from a shared settings object into ModuleDataTable, tracks edits to
' them, and writes changed values back. Fill adds seven rows, each keyed by a GUID read from
' resources, then accepts changes so the table starts clean. Save runs only when some row differs
' from its accepted state: it copies each row into the matching AppInfo by ID, persists the
' settings, and accepts changes again. Column edits in the table are re-raised as the dataset's
' ModuleColumnChanged event.
Partial Class DSOptions

    Public Event ModuleColumnChanged As ModuleColumnChangedEventHandler

    Friend Sub InvokeModuleColumnChanged(ByVal e As DataColumnChangeEventArgs)
        RaiseEvent ModuleColumnChanged(e)
    End Sub

    Public Sub Fill(ByVal apps As IxrorelIPC.CommonSettings(Of AppsList))
        _Module.Fill(apps)
    End Sub

    Public Sub Save(ByVal apps As IxrorelIPC.CommonSettings(Of AppsList))
        _Module.Save(apps)
    End Sub

    Partial Class ModuleDataTable

        Public Sub Fill(ByVal apps As IxrorelIPC.CommonSettings(Of AppsList))
            ' Row order follows these seven lookups, each parsing a resource string as a GUID.
            AddModuleRow(apps.Value(New Guid(My.Resources.ICID)))
            AddModuleRow(apps.Value(New Guid(My.Resources.POVID)))
            AddModuleRow(apps.Value(New Guid(My.Resources.SOVID)))
            AddModuleRow(apps.Value(New Guid(My.Resources.IVID)))
            AddModuleRow(apps.Value(New Guid(My.Resources.SRVID)))
            AddModuleRow(apps.Value(New Guid(My.Resources.CMVID)))
            AddModuleRow(apps.Value(New Guid(My.Resources.VLUID)))

            ' Marks the new rows Unchanged, so HasChanges stays False until an edit.
            AcceptChanges()

        End Sub

        Private Overloads Function AddModuleRow(ByVal ai As AppsList.AppInfo) As ModuleRow
            Return AddModuleRow(ai.Name, ai.Type, ai.path, ai.Version, ai.Window, ai.Params, ai.ID)
        End Function


        Public Sub Save(ByVal apps As IxrorelIPC.CommonSettings(Of AppsList))
            If HasChanges Then
                For Each M As ModuleRow In Rows
                    ' Rows without changes are skipped inside ModuleRow.Save.
                    M.Save(apps.Value(M.ID))
                Next

                apps.Save()
                ' Run after persisting, so a repeat Save without edits does nothing.
                AcceptChanges()
            End If
        End Sub


        Public ReadOnly Property HasChanges() As Boolean
            Get
                For Each M As ModuleRow In Rows
                    If M.HasChanges Then
                        Return True
                    End If
                Next
                Return False
            End Get
        End Property

        Private Sub ModuleDataTable_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles Me.ColumnChanged
            ' The CType fails if the table's DataSet is not a DSOptions.
            CType(Me.DataSet, DSOptions).InvokeModuleColumnChanged(e)
        End Sub

    End Class

    Partial Class ModuleRow


        Public ReadOnly Property HasChanges() As Boolean
            Get
                ' Any state other than Unchanged counts as a change.
                Return RowState <> DataRowState.Unchanged
            End Get
        End Property

        Public Sub Save(ByVal ai As AppsList.AppInfo)
            If HasChanges Then
                ' Name and ID are never written back.
                ai.path = Path
                ai.Params = Param
                ai.Window = Window
                ai.Version = Version
                ai.Type = Type
            End If
        End Sub
    End Class

End Class
