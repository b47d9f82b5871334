Namespace ClockDBDataSetTableAdapters

    Partial Public Class EventsTBTableAdapter
        Inherits System.ComponentModel.Component
        Public Property Connection As New Jet.JetConnection With {.ConnectionString = My.Settings.ClockDBConnectionString}
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As ClockDBDataSet.EventsTBDataTable) As Integer
            Return 0
        End Function
        Public Function Update(ByVal dataTable As ClockDBDataSet.EventsTBDataTable) As Integer
            Return 0
        End Function
    End Class

    Partial Public Class ImagesTBTableAdapter
        Inherits System.ComponentModel.Component
        Public Property Connection As New Jet.JetConnection With {.ConnectionString = My.Settings.ClockDBConnectionString}
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As ClockDBDataSet.ImagesTBDataTable) As Integer
            Return 0
        End Function
        Public Function Update(ByVal dataTable As ClockDBDataSet.ImagesTBDataTable) As Integer
            Return 0
        End Function
    End Class

End Namespace
