Namespace ClockDBDataSetTableAdapters

    Partial Public Class EventsTBTableAdapter
        Inherits System.ComponentModel.Component
        Public Property Connection As New Jet.JetConnection With {.ConnectionString = My.Settings.ClockDBConnectionString}
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As ClockDBDataSet.EventsTBDataTable) As Integer
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            Dim count As Integer = Me.Connection.Fill("EventsTB", dataTable)
            dataTable.AcceptChanges()
            Return count
        End Function
        Public Function Update(ByVal dataTable As ClockDBDataSet.EventsTBDataTable) As Integer
            Dim count As Integer = Me.Connection.Update("EventsTB", dataTable)
            dataTable.AcceptChanges()
            Return count
        End Function
    End Class

    Partial Public Class ImagesTBTableAdapter
        Inherits System.ComponentModel.Component
        Public Property Connection As New Jet.JetConnection With {.ConnectionString = My.Settings.ClockDBConnectionString}
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As ClockDBDataSet.ImagesTBDataTable) As Integer
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            Dim count As Integer = Me.Connection.Fill("ImagesTB", dataTable)
            dataTable.AcceptChanges()
            Return count
        End Function
        Public Function Update(ByVal dataTable As ClockDBDataSet.ImagesTBDataTable) As Integer
            Dim count As Integer = Me.Connection.Update("ImagesTB", dataTable)
            dataTable.AcceptChanges()
            Return count
        End Function
    End Class

End Namespace
