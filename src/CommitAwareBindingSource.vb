''' <summary>
''' A BindingSource that reports a new row as changed, not as added a second time, when the data
''' view commits it (Mono's data view does so), so that a bound grid keeps one row per item; and
''' a row moved by the sort as a change of the rows it passed, because Mono's grid rebuilds all of
''' its rows on a move, even while it is moving its current cell to another row.
''' </summary>
Public Class CommitAwareBindingSource
    Inherits BindingSource

    Private _count As Integer

    Public Sub New(ByVal container As ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>
    ''' Moves to the new item, as the BindingSource does on Windows (Mono's stays where it was), so
    ''' that EndEdit commits it.
    ''' </summary>
    Public Overrides Function AddNew() As Object
        Dim item As Object = MyBase.AddNew()
        Me.Position = Me.IndexOf(item)
        Return item
    End Function

    Protected Overrides Sub OnListChanged(ByVal e As ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = ComponentModel.ListChangedType.ItemAdded AndAlso Me.Count = _count Then
            e = New ComponentModel.ListChangedEventArgs(ComponentModel.ListChangedType.ItemChanged, e.NewIndex)
        End If
        _count = Me.Count
        If e.ListChangedType = ComponentModel.ListChangedType.ItemMoved Then
            For index As Integer = Math.Min(e.OldIndex, e.NewIndex) To Math.Max(e.OldIndex, e.NewIndex)
                MyBase.OnListChanged(New ComponentModel.ListChangedEventArgs(ComponentModel.ListChangedType.ItemChanged, index))
            Next
        Else
            MyBase.OnListChanged(e)
        End If
    End Sub

End Class
