Partial Class EventsForm

    ''' <summary>
    ''' Under Mono a data view reports a new row as added a second time when the row is committed,
    ''' and the grid then adds a row that the list does not hold. Listening after the grid, a reset
    ''' brings the grid back in step with the list.
    ''' </summary>
    Private Sub EventsForm_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        RemoveHandler EventsTBBindingSource.ListChanged, AddressOf EventsTBBindingSource_ListChangedAfterGrid
        AddHandler EventsTBBindingSource.ListChanged, AddressOf EventsTBBindingSource_ListChangedAfterGrid
    End Sub

    Private Sub EventsTBBindingSource_ListChangedAfterGrid(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso EventsTBDataGridView.RowCount > EventsTBBindingSource.Count Then
            EventsTBBindingSource.ResetBindings(False)
        End If
    End Sub

End Class
