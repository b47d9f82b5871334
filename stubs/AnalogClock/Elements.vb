' Stand-in for the outside AnalogClock library: the clock elements (hands, markers, symbols and
' centre) of the replacement Clock control. Each element rebuilds its Path, in control
' coordinates, before the clock raises its Painting event and fills it.

Namespace AnalogClock

    Friend Module Geometry

        ''' <summary>
        ''' Turns a path drawn along the +x axis around (0, 0) to the given angle (degrees
        ''' counter-clockwise from three o'clock) and moves it to the given point.
        ''' </summary>
        Friend Sub Place(ByVal path As GraphicsPath, ByVal point As PointF, ByVal angle As Single)
            Using placement As New Matrix()
                placement.Translate(point.X, point.Y)
                placement.Rotate(-angle)
                path.Transform(placement)
            End Using
        End Sub

    End Module

    Public Class Hand
        Public Property Color As Color = Color.Black
        Public Property Tag As Object = Color.White
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property Width As Single = 4
        Public Property RelativeRadius As Single = 0.8F
        Public Property TailRelativeRadius As Single
        Public Property Style As HandStyle
        Public Property Motion As HandMotion

        Friend Sub Build(ByVal pivot As PointF, ByVal radius As Single, ByVal angle As Single)
            Dim length As Single = RelativeRadius * radius
            Dim tail As Single = -TailRelativeRadius * radius
            Dim half As Single = Width / 2.0F
            Dim points As PointF()
            Select Case Style
                Case HandStyle.Plain
                    points = {New PointF(tail, -half), New PointF(length, -half), New PointF(length, half), New PointF(tail, half)}
                Case HandStyle.Arrow
                    Dim head As Single = Math.Max(Width * 3.0F, radius * 0.1F)
                    Dim neck As Single = length - head
                    points = {New PointF(tail, -half), New PointF(neck, -half), New PointF(neck, -half - head / 3.0F), New PointF(length, 0),
                              New PointF(neck, half + head / 3.0F), New PointF(neck, half), New PointF(tail, half)}
                Case Else
                    ' Widest at the pivot, tapering to a point at the tip and narrowing towards the tail.
                    points = {New PointF(tail, -half / 2.0F), New PointF(0, -half), New PointF(length, 0), New PointF(0, half), New PointF(tail, half / 2.0F)}
            End Select
            Path.Reset()
            Path.AddPolygon(points)
            Place(Path, pivot, angle)
        End Sub
    End Class

    Public Class Marker
        Public Property Color As Color = Color.Black
        Public Property Tag As Object = Color.White
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property Width As Single = 1
        Public Property RelativeRadius As Single = 1
        Public Property RelativeLength As Single = 0.05F
        Public Property Angle As Single
        Public Property Style As MarkerStyle

        Friend Sub Build(ByVal pivot As PointF, ByVal radius As Single)
            Dim outer As Single = RelativeRadius * radius
            Dim inner As Single = outer - RelativeLength * radius
            Dim middle As Single = (inner + outer) / 2.0F
            Dim half As Single = Width / 2.0F
            Path.Reset()
            Select Case Style
                Case MarkerStyle.Line
                    Dim thin As Single = Math.Max(half / 2.0F, 0.5F)
                    Path.AddPolygon({New PointF(inner, -thin), New PointF(outer, -thin), New PointF(outer, thin), New PointF(inner, thin)})
                Case MarkerStyle.Roman
                    Path.AddPolygon({New PointF(inner, 0), New PointF(middle, -half), New PointF(outer, 0), New PointF(middle, half)})
                Case MarkerStyle.Image
                    Path.AddEllipse(middle - half, -half, Width, Width)
                Case Else
                    Path.AddPolygon({New PointF(inner, -half / 3.0F), New PointF(outer, -half), New PointF(outer, half), New PointF(inner, half / 3.0F)})
            End Select
            Place(Path, pivot, Angle)
        End Sub
    End Class

    Public Class Symbol
        Private Shared ReadOnly RomanNumerals As String() = {"I", "II", "III", "IV", "V", "VI", "VII", "VIII", "IX", "X", "XI", "XII"}

        Public Property Color As Color = Color.Black
        Public Property Tag As Object = Color.White
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property RelativeRadius As Single = 0.8F
        Public Property Angle As Single
        Public Property Style As SymbolStyle
        Public Property Font As Font = Control.DefaultFont
        Public Property Offset As Point
        Public Property Upright As Boolean = True

        ''' <summary>
        ''' The numeral follows from the angle: 90 is 12, 60 is 1, 0 is 3 and so on. Its text is
        ''' centred on its place, then turned so its top points outwards unless Upright.
        ''' </summary>
        Friend Sub Build(ByVal pivot As PointF, ByVal radius As Single, ByVal dpi As Single)
            Dim number As Integer = CInt(((450 - Angle) Mod 360) / 30)
            If number = 0 Then number = 12
            Dim text As String = number.ToString()
            If Style = SymbolStyle.Roman Then text = RomanNumerals(number - 1)

            Path.Reset()
            Path.AddString(text, Font.FontFamily, CInt(Font.Style), Font.SizeInPoints * dpi / 72.0F, PointF.Empty, StringFormat.GenericDefault)
            Dim bounds As RectangleF = Path.GetBounds()
            Using centring As New Matrix()
                centring.Translate(-bounds.X - bounds.Width / 2.0F, -bounds.Y - bounds.Height / 2.0F)
                Path.Transform(centring)
            End Using

            Dim radians As Double = Angle * Math.PI / 180.0
            Dim position As New PointF(pivot.X + CSng(RelativeRadius * radius * Math.Cos(radians)) + Offset.X,
                                    pivot.Y - CSng(RelativeRadius * radius * Math.Sin(radians)) + Offset.Y)
            Place(Path, position, If(Upright, 0, Angle - 90))
        End Sub
    End Class

    Public Class Center
        Public Property Color As Color = Color.Black
        Public Property Tag As Object = Color.White
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property RelativeRadius As Single = 0.04F
        Public Property Style As CenterStyle
        Public Property PivotalPoint As PointF

        Friend Sub Build(ByVal radius As Single)
            Dim r As Single = RelativeRadius * radius
            Path.Reset()
            Select Case Style
                Case CenterStyle.Circle
                    ' A ring: the inner circle is left out by the alternate fill mode.
                    Path.AddEllipse(-r, -r, 2 * r, 2 * r)
                    Path.AddEllipse(-r / 2, -r / 2, r, r)
                Case CenterStyle.Pentagon
                    Dim points(4) As PointF
                    For i As Integer = 0 To 4
                        Dim radians As Double = (90 + 72 * i) * Math.PI / 180.0
                        points(i) = New PointF(CSng(r * Math.Cos(radians)), CSng(-r * Math.Sin(radians)))
                    Next
                    Path.AddPolygon(points)
                Case CenterStyle.Image
                    Path.AddRectangle(New RectangleF(-r, -r, 2 * r, 2 * r))
                Case Else
                    Path.AddEllipse(-r, -r, 2 * r, 2 * r)
            End Select
            Place(Path, PivotalPoint, 0)
        End Sub
    End Class

End Namespace
