Partial Public Class DigitalClock

    Private Sub SetDesignatorBounds()
    End Sub

End Class
