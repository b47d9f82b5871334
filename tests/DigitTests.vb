''' <summary>
''' Checks the segment Digit and the DigitalClock built from such digits. It renders the owner
''' control to a bitmap to see which segments are lit, and reads private fields by reflection. A
''' Value must stay within a single digit, the clock must show 12-hour time with its designator
''' under en-US, and a disposed element must stop drawing on its owner.
''' </summary>
Public Class DigitTests

    ''' <summary>
    ''' Returns true only if the pixel is exactly Lime, the colour every test digit is drawn in. The
    ''' panel's black background counts as unlit.
    ''' </summary>
    Private Shared Function Lit(ByVal owner As Control, ByVal x As Integer, ByVal y As Integer) As Boolean
        Dim bmp As New Bitmap(owner.Width, owner.Height)
        owner.DrawToBitmap(bmp, New Rectangle(0, 0, owner.Width, owner.Height))
        Return bmp.GetPixel(x, y).ToArgb = Color.Lime.ToArgb
    End Function

    ''' <summary>
    ''' Reads a private instance field by name; ClockFormsTests uses this helper too.
    ''' </summary>
    Friend Shared Function Field(ByVal obj As Object, ByVal name As String) As Object
        Return obj.GetType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(obj)
    End Function

    <Fact>
    Public Sub ValueLightsItsSegments()
        Dim p As New Panel With {.Size = New Size(40, 70), .BackColor = Color.Black}
        ' Height 60, segments 6 wide: the top-left segment is centred at (3, 16), the middle one
        ' at (16, 30), the top-right one at (30, 16).
        Dim d As New Digit(p, "d", Color.Lime, New Point(0, 0), 60, 6, 1)
        d.Value = 1
        Assert.True(Lit(p, 30, 16))
        Assert.False(Lit(p, 3, 16))
        Assert.False(Lit(p, 16, 30))
        d.Value = 8
        Assert.True(Lit(p, 3, 16))
        Assert.True(Lit(p, 16, 30))
        ' A disposed digit is no longer drawn by its owner.
        d.Dispose()
        Assert.False(Lit(p, 3, 16))
    End Sub

    <Fact>
    Public Sub ValueOutOfRangeThrowsAndKeepsOldValue()
        ' A digit with no owner control can still take values.
        Dim d As New Digit(Nothing, "d", Color.Lime, New Point(0, 0), 60, 6, 1)
        d.Value = 7
        ' 10 is one past the largest digit, so the setter throws and the earlier 7 stays.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() d.Value = 10)
        Assert.Equal(7, d.Value)
    End Sub

    <Fact>
    Public Sub ClockShowsTwelveHourTimeAndDesignator()
        Dim old As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' en-US fixes a 12-hour short time with a PM designator. The old culture is restored in
        ' Finally even if an assertion fails.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            Dim owner As New Panel
            Dim c As New DigitalClock(owner, Color.Lime, New Point(0, 0), 20, 2, 0.5, TimeFormat.ShortTime, New Font(FontFamily.GenericSansSerif, 7.5))
            c.Value = New Date(2020, 1, 1, 23, 5, 0)
            Dim shown As String = ""
            For Each name As String In {"_h1", "_h2", "_m1", "_m2"}
                shown &= CType(Field(c, name), Digit).Value
            Next
            ' 23:05 in 12-hour form is 11:05, so the four digits read 1105.
            Assert.Equal("1105", shown)
            Assert.Equal("PM", Field(c, "_designator"))
            ' Wider segments move the digits apart by the same spacing rule.
            c.ElementsWidth = 4
            Dim h2 = CType(Field(c, "_h2"), Digit)
            Assert.Equal(CType(Field(c, "_h1"), Digit).Bounds.Right + 4, h2.Location.X)
            ' At element width 4 the gap is 4 between the two hour digits and 13 between the hours
            ' and the minutes.
            Assert.Equal(h2.Bounds.Right + 13, CType(Field(c, "_m1"), Digit).Location.X)
            ' A disposed clock is no longer drawn by its owner.
            c.Dispose()
            ' The check here is that drawing the owner after Dispose runs without throwing.
            owner.DrawToBitmap(New Bitmap(owner.Width, owner.Height), owner.ClientRectangle)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = old
        End Try
    End Sub

End Class
