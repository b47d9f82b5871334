Public Class Hotkey

    Public Sub New(ByVal id As Integer, ByVal data As Keys)
        Me.Id = id
        Me.Data = data
    End Sub

    Public ReadOnly Property Id As Integer
    Public ReadOnly Property Data As Keys

End Class
