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

    ''' <summary>
    ''' Places the digits after a change of their size, by the spacing rule of the Location setter.
    ''' </summary>
    Private Sub PlaceDigits()
        Dim offset As Integer = (3 * _elementsWidth) + 1
        _h2.Location = New Point(_h1.Bounds.Right + _elementsWidth, _location.Y)
        _m1.Location = New Point(_h2.Bounds.Right + offset, _location.Y)
        _m2.Location = New Point(_m1.Bounds.Right + _elementsWidth, _location.Y)
        _s1.Location = New Point(_m2.Bounds.Right + offset, _location.Y)
        _s2.Location = New Point(_s1.Bounds.Right + _elementsWidth, _location.Y)
    End Sub

End Class
