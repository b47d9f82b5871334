''' <summary>
''' A BindingSource that reports a new row as changed, not as added a second time, when the data
''' view commits it (Mono's data view does so), so that a bound grid keeps one row per item.
''' </summary>
Public Class CommitAwareBindingSource
    Inherits BindingSource

    Private _count As Integer

    Public Sub New(ByVal container As ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Protected Overrides Sub OnListChanged(ByVal e As ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = ComponentModel.ListChangedType.ItemAdded AndAlso Me.Count = _count Then
            e = New ComponentModel.ListChangedEventArgs(ComponentModel.ListChangedType.ItemChanged, e.NewIndex)
        End If
        _count = Me.Count
        MyBase.OnListChanged(e)
    End Sub

End Class
