Option Strict On

Partial Public Class Digit

    ''' <summary>
    ''' Builds the top segment as a bar with pointed ends: point 2 is its right tip and point 5 its
    ''' left tip, the corners where the vertical segments are turned. Its tip-to-tip length is half
    ''' of (height - width) less two gaps, so the middle segment meets the vertical ones.
    ''' </summary>
    Private Sub UpdatePaths()
        Dim half As Single = _elementsWidth / 2
        Dim length As Single = (_height - _elementsWidth) / 2 - 2 * _elementsGap
        Dim left As Single = _location.X + _elementsGap + half
        Dim right As Single = left + length
        Dim y As Single = _location.Y
        _top.Reset()
        _top.AddPolygon(New PointF() { _
            New PointF(left + half, y), _
            New PointF(right - half, y), _
            New PointF(right, y + half), _
            New PointF(right - half, y + _elementsWidth), _
            New PointF(left + half, y + _elementsWidth), _
            New PointF(left, y + half)})
        SetTopRight()
        SetTopLeft()
        SetMiddle()
        SetBottomLeft()
        SetBottomRight()
        SetBottom()
        _bounds = New Rectangle(_location, New Size(CInt(Math.Ceiling((_height + _elementsWidth) / 2)), CInt(Math.Ceiling(_height))))
    End Sub

End Class
