Public Class DataGridViewDateTimeColumn
    Inherits DataGridViewTextBoxColumn

    Public Property ShowUpDown As Boolean

End Class
