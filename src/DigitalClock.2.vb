Partial Public Class DigitalClock

    ''' <summary>
    ''' Places the AM/PM area right of the last digit. While no designator is shown yet, it is as
    ''' wide as the wider of the culture's two designators.
    ''' </summary>
    Private Sub SetDesignatorBounds()
        Dim g As Graphics = _owner.CreateGraphics
        Dim w As Single
        If _designator = String.Empty Then
            With Globalization.CultureInfo.CurrentCulture.DateTimeFormat
                w = Math.Max(g.MeasureString(.AMDesignator, _font).Width, g.MeasureString(.PMDesignator, _font).Width)
            End With
        Else
            w = g.MeasureString(_designator, _font).Width
        End If
        g.Dispose()
        _designatorBounds = New Rectangle(CInt(_lastDigit.Bounds.Right + _lastDigit.ElementsWidth), _lastDigit.Bounds.Y, CInt(Math.Ceiling(w)), _lastDigit.Bounds.Height)
    End Sub

End Class
