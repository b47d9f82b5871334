Option Strict On

Partial Public Class Digit

    Private Sub UpdatePaths()
    End Sub

End Class
