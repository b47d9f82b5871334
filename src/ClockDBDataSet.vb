Partial Public Class ClockDBDataSet
End Class
