' Draws a digital clock on an owner control using six Digit objects, plus time separators and an
' AM/PM designator that it paints itself in the owner's Paint event. Setting Value splits the time
' of day into decimal digits and hands them to the digits. Layout setters push the same value to
' every digit and then lay the digits out again. The digits are placed left to right in pairs,
' with the gap between pairs wide enough for a separator. _lastDigit is the rightmost visible
' digit; it anchors both Bounds and the designator text. The font and the digits are disposed in
' Dispose.
Imports System.Globalization

Partial Public Class DigitalClock
    Implements IDisposable
    Private WithEvents _owner As Control
    Private _h1 As Digit
    Private _h2 As Digit
    Private _m1 As Digit
    Private _m2 As Digit
    Private _s1 As Digit
    Private _s2 As Digit
    ''' <summary>
    ''' Culture AM/PM text cached by SetValues. It stays Nothing until Value is first changed, and
    ''' VB string comparison treats Nothing as equal to String.Empty, so the empty checks also cover
    ''' that state.
    ''' </summary>
    Private _designator As String
    Private _height As Single
    Private _elementsWidth As Single
    Private _elementsGap As Single
    Private _location As Point
    Private _color As Color
    Private _font As Font
    Private _value As Date
    Private _format As TimeFormat
    ''' <summary>
    ''' Either _m2 or _s2, depending on Format; used as the right edge of the clock and as the place
    ''' where the designator is drawn.
    ''' </summary>
    Private _lastDigit As Digit
    ''' <summary>
    ''' Area invalidated when the designator text or the color changes.
    ''' </summary>
    Private _designatorBounds As Rectangle
    Public Event LocationChanged As EventHandler
    Public Event HeightChanged As EventHandler
    Public Event ElementsWidthChanged As EventHandler
    Public Event ValueChanged As EventHandler
    Public Event ElementsGapChanged As EventHandler
    Public Event ColorChanged As EventHandler
    Public Event FormatChanged As EventHandler
    Public Event FontChanged As EventHandler
    Public Property Format() As TimeFormat
        Get
            Return _format
        End Get
        Set(ByVal value As TimeFormat)
            If _format <> value Then
                _format = value
                ' In short time, Bounds is read before the seconds are hidden, while _lastDigit is
                ' still _s2. In long time, it is read after _lastDigit becomes _s2. Either way the
                ' invalidated rectangle spans the seconds digits, so they are erased or drawn.
                Dim r As Rectangle
                If _format = TimeFormat.ShortTime Then
                    r = Bounds
                    _lastDigit = _m2
                    _s1.Visible = False
                    _s2.Visible = False
                Else
                    _lastDigit = _s2
                    _s1.Visible = True
                    _s2.Visible = True
                    r = Bounds
                End If
                _owner.Invalidate(r)
                ' Update forces the repaint now, before the designator bounds are recomputed for
                ' the new last digit.
                _owner.Update()
                SetDesignatorBounds()
                OnFormatChanged(New EventArgs)
            End If
        End Set
    End Property
    Public Property Value() As Date
        Get
            Return _value
        End Get
        Set(ByVal value As Date)
            If _value <> value Then
                _value = value
                ' Digits and designator are refreshed before ValueChanged fires, so handlers see
                ' the displayed state.
                SetValues()
                OnValueChanged(New EventArgs)
            End If
        End Set
    End Property
    Public Property Font() As Font
        Get
            Return _font
        End Get
        Set(ByVal value As Font)
            ' The class owns the font: the replaced font, or a handed-over font equal to the current
            ' one, is disposed here and the current one in Dispose. Callers must not use a font
            ' after handing it over.
            If Not _font.Equals(value) Then
                _font.Dispose()
                _font = value
                SetDesignatorBounds()
                If _designator <> String.Empty Then
                    _owner.Invalidate(False)
                    _owner.Update()
                End If
                OnFontChanged(New EventArgs)
            ElseIf value IsNot _font Then
                value.Dispose()
            End If
        End Set
    End Property
    Public Property Color() As Color
        Get
            Return _color
        End Get
        Set(ByVal value As Color)
            If _color <> value Then
                _color = value
                ' Every digit gets the new color. The designator text is drawn by the Paint
                ' handler with _lastDigit.Brush, so only its area is repainted here.
                _h1.Color = value
                _h2.Color = value
                _m1.Color = value
                _m2.Color = value
                _s1.Color = value
                _s2.Color = value
                If _designator <> String.Empty Then
                    _owner.Invalidate(_designatorBounds)
                    _owner.Update()
                End If
                OnColorChanged(New EventArgs)
            End If
        End Set
    End Property
    Public Property Height() As Single
        Get
            Return _height
        End Get
        Set(ByVal value As Single)
            If _height <> value Then
                _height = value
                ' All six digits take the new height before PlaceDigits and SetDesignatorBounds
                ' run, so both see the updated digit Bounds.
                _h1.Height = value
                _h2.Height = value
                _m1.Height = value
                _m2.Height = value
                _s1.Height = value
                _s2.Height = value
                PlaceDigits()
                SetDesignatorBounds()
                OnHeightChanged(New EventArgs)
            End If
        End Set
    End Property
    Public Property ElementsWidth() As Single
        Get
            Return _elementsWidth
        End Get
        Set(ByVal value As Single)
            If _elementsWidth <> value Then
                _elementsWidth = value
                _h1.ElementsWidth = value
                _h2.ElementsWidth = value
                _m1.ElementsWidth = value
                _m2.ElementsWidth = value
                _s1.ElementsWidth = value
                _s2.ElementsWidth = value
                PlaceDigits()
                SetDesignatorBounds()
                OnElementsWidthChanged(New EventArgs)
            End If
        End Set
    End Property
    Public Property ElementsGap() As Single
        Get
            Return _elementsGap
        End Get
        Set(ByVal value As Single)
            If _elementsGap <> value Then
                _elementsGap = value
                _h1.ElementsGap = value
                _h2.ElementsGap = value
                _m1.ElementsGap = value
                _m2.ElementsGap = value
                _s1.ElementsGap = value
                _s2.ElementsGap = value
                SetDesignatorBounds()
                OnElementsGapChanged(New EventArgs)
            End If
        End Set
    End Property
    Public Property Location() As Point
        Get
            Return _location
        End Get
        Set(ByVal value As Point)
            If _location <> value Then
                _location = value
                _h1.Location = value
                ' The gap between digit pairs is three element widths plus one pixel, and the
                ' separator squares are drawn one element width right of the pair. For example,
                ' with elementsWidth 4, offset is 13: the separator covers Right+4 to Right+8, and
                ' the next pair starts at Right+13.
                Dim offset As Integer = (3 * _elementsWidth) + 1
                With _h1.Location
                    ' Each digit is positioned from the Bounds.Right of the one before it, so
                    ' these assignments must stay in this order.
                    _h2.Location = New Point(_h1.Bounds.Right + _elementsWidth, .Y)
                    _m1.Location = New Point(_h2.Bounds.Right + offset, _h2.Location.Y)
                    _m2.Location = New Point(_m1.Bounds.Right + _elementsWidth, _m1.Location.Y)
                    _s1.Location = New Point(_m2.Bounds.Right + offset, _m2.Location.Y)
                    _s2.Location = New Point(_s1.Bounds.Right + _elementsWidth, _s1.Location.Y)
                End With
                SetDesignatorBounds()
                OnLocationChanged(New EventArgs)
            End If
        End Set
    End Property
    Public ReadOnly Property Bounds() As Rectangle
        Get
            ' Without a designator, the width runs from the clock's left edge to the right edge of
            ' the last visible digit.
            If _designator = String.Empty Then
                Return New Rectangle(_location.X, _location.Y, _lastDigit.Bounds.Right - _location.X, _lastDigit.Bounds.Height)
            Else
                ' A Graphics is created on the owner just to measure the text. The width adds one
                ' element-width gap plus the text width, matching where the Paint handler draws
                ' the designator.
                Dim g As Graphics = _owner.CreateGraphics
                Dim sz As SizeF = g.MeasureString(_designator, _font)
                g.Dispose()
                Return New Rectangle(_location.X, _location.Y, _lastDigit.Bounds.Right - _location.X + _lastDigit.ElementsWidth + sz.Width, _lastDigit.Bounds.Height)
            End If
        End Get
    End Property
    Public Sub New(ByVal owner As Control, ByVal col As Color, ByVal location As Point, ByVal height As Single, ByVal elementsWidth As Single, ByVal elementsGap As Single, ByVal format As TimeFormat, ByVal font As Font)
        _owner = owner
        _color = col
        _location = location
        _height = height
        _elementsWidth = elementsWidth
        _elementsGap = elementsGap
        _format = format
        _font = font
        ' Same pair spacing as the Location setter. It must be computed before the digits are
        ' built, because the minute and second pairs are placed with it.
        Dim offset As Integer = (3 * _elementsWidth) + 1
        _h1 = New Digit(_owner, "h1", col, _location, _height, _elementsWidth, _elementsGap)
        With _h1.Location
            _h2 = New Digit(_owner, "h2", col, New Point(_h1.Bounds.Right + _elementsWidth, .Y), _height, _elementsWidth, _elementsGap)
            _m1 = New Digit(_owner, "m1", col, New Point(_h2.Bounds.Right + offset, _h2.Location.Y), _height, _elementsWidth, _elementsGap)
            _m2 = New Digit(_owner, "m2", col, New Point(_m1.Bounds.Right + _elementsWidth, _m1.Location.Y), _height, _elementsWidth, _elementsGap)
            _s1 = New Digit(_owner, "s1", col, New Point(_m2.Bounds.Right + offset, _m2.Location.Y), _height, _elementsWidth, _elementsGap, False)
            _s2 = New Digit(_owner, "s2", col, New Point(_s1.Bounds.Right + _elementsWidth, _s1.Location.Y), _height, _elementsWidth, _elementsGap, False)
        End With
        ' Only the long-time branch makes the seconds digits visible; the short-time branch leaves
        ' them as the constructor created them.
        If _format = TimeFormat.ShortTime Then
            _lastDigit = _m2
        Else
            _lastDigit = _s2
            _s1.Visible = True
            _s2.Visible = True
        End If
        ' Value is not applied here, so the digits and designator stay unset until Value is
        ' assigned a value different from the default Date.
        SetDesignatorBounds()
    End Sub
    Private Sub SetValues()
        ' The "tt" format yields the current culture's AM/PM designator. It is empty when the
        ' culture has none, and that then selects 24-hour display below.
        Dim v As String = _value.ToString("tt", CultureInfo.CurrentCulture)
        If _designator <> v Then
            _designator = v
            ' The old designator area is invalidated so the previous text is erased.
            _owner.Invalidate(_designatorBounds)
            _owner.Update()
        End If
        Dim t As TimeSpan = _value.TimeOfDay
        ' Seconds digits are only updated in long time, so after switching to long time they show
        ' stale values until Value changes again.
        If _format = TimeFormat.LongTime Then
            Dim seconds As Integer = t.Seconds
            ' Values under 10 get a leading zero digit. Larger values are split by character: 47
            ' becomes "47", giving 4 and 7.
            If seconds < 10 Then
                _s1.Value = 0
                _s2.Value = seconds
            Else
                v = seconds.ToString(CultureInfo.InvariantCulture)
                _s1.Value = CInt(v.Substring(0, 1))
                _s2.Value = CInt(v.Substring(1, 1))
            End If
        End If
        Dim minutes As Integer = t.Minutes
        If minutes < 10 Then
            _m1.Value = 0
            _m2.Value = minutes
        Else
            v = minutes.ToString(CultureInfo.InvariantCulture)
            _m1.Value = CInt(v.Substring(0, 1))
            _m2.Value = CInt(v.Substring(1, 1))
        End If
        Dim hours As Integer = t.Hours
        ' With a designator, hours map to the 12-hour clock: 0 becomes 12, 13 becomes 1, and 12
        ' stays 12. Without one, 0 to 23 are shown as they are.
        If _designator <> String.Empty Then
            If hours = 0 Then
                hours = 12
            ElseIf hours > 12 Then
                hours -= 12
            End If
        End If
        If hours < 10 Then
            _h1.Value = 0
            _h2.Value = hours
        Else
            v = hours.ToString(CultureInfo.InvariantCulture)
            _h1.Value = CInt(v.Substring(0, 1))
            _h2.Value = CInt(v.Substring(1, 1))
        End If
    End Sub
    Protected Overridable Sub OnLocationChanged(ByVal e As EventArgs)
        RaiseEvent LocationChanged(Me, e)
    End Sub
    Protected Overridable Sub OnHeightChanged(ByVal e As EventArgs)
        RaiseEvent HeightChanged(Me, e)
    End Sub
    Protected Overridable Sub OnElementsWidthChanged(ByVal e As EventArgs)
        RaiseEvent ElementsWidthChanged(Me, e)
    End Sub
    Protected Overridable Sub OnValueChanged(ByVal e As EventArgs)
        RaiseEvent ValueChanged(Me, e)
    End Sub
    Protected Overridable Sub OnElementsGapChanged(ByVal e As EventArgs)
        RaiseEvent ElementsGapChanged(Me, e)
    End Sub
    Protected Overridable Sub OnColorChanged(ByVal e As EventArgs)
        RaiseEvent ColorChanged(Me, e)
    End Sub
    Protected Overridable Sub OnFormatChanged(ByVal e As EventArgs)
        RaiseEvent FormatChanged(Me, e)
    End Sub
    Protected Overridable Sub OnFontChanged(ByVal e As EventArgs)
        RaiseEvent FontChanged(Me, e)
    End Sub
    Private Sub _owner_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _owner.Paint
        Dim r As Rectangle
        ' A ":" separator is drawn as two element-sized squares, each a quarter of the digit
        ' height in from the top and bottom. For example, with height 40 and element width 4, they
        ' sit at Y+10 and at Bottom-14. A "." is one square at the bottom. Any other separator
        ' draws nothing.
        If CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = ":" Then
            r = New Rectangle(CInt(_h2.Bounds.Right + _h2.ElementsWidth), CInt(_h2.Bounds.Y + (_h2.Height / 4)), CInt(_h2.ElementsWidth), CInt(_h2.ElementsWidth))
            e.Graphics.FillRectangle(_h2.Brush, r)
            r = New Rectangle(CInt(_h2.Bounds.Right + _h2.ElementsWidth), CInt(_h2.Bounds.Bottom - (_h2.Height / 4) - _h2.ElementsWidth), CInt(_h2.ElementsWidth), CInt(_h2.ElementsWidth))
            e.Graphics.FillRectangle(_h2.Brush, r)
        ElseIf CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = "." Then
            r = New Rectangle(CInt(_h2.Bounds.Right + _h2.ElementsWidth), CInt(_h2.Bounds.Bottom - _h2.ElementsWidth), CInt(_h2.ElementsWidth), CInt(_h2.ElementsWidth))
            e.Graphics.FillRectangle(_h2.Brush, r)
        End If
        ' The separator between the minute and second pairs is only drawn when the seconds are
        ' shown.
        If _format = TimeFormat.LongTime Then
            If CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = ":" Then
                r = New Rectangle(CInt(_m2.Bounds.Right + _m2.ElementsWidth), CInt(_m2.Bounds.Y + (_m2.Height / 4)), CInt(_m2.ElementsWidth), CInt(_m2.ElementsWidth))
                e.Graphics.FillRectangle(_m2.Brush, r)
                r = New Rectangle(CInt(_m2.Bounds.Right + _m2.ElementsWidth), CInt(_m2.Bounds.Bottom - (_m2.Height / 4) - _m2.ElementsWidth), CInt(_m2.ElementsWidth), CInt(_m2.ElementsWidth))
                e.Graphics.FillRectangle(_m2.Brush, r)
            ElseIf CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = "." Then
                r = New Rectangle(CInt(_m2.Bounds.Right + _m2.ElementsWidth), CInt(_m2.Bounds.Bottom - _m2.ElementsWidth), CInt(_m2.ElementsWidth), CInt(_m2.ElementsWidth))
                e.Graphics.FillRectangle(_m2.Brush, r)
            End If
        End If
        If _designator <> String.Empty Then
            ' The AM designator is aligned to the top of the last digit. Any other designator is
            ' aligned to its bottom, using the measured text height.
            If _designator = CultureInfo.CurrentCulture.DateTimeFormat.AMDesignator Then
                e.Graphics.DrawString(_designator, _font, _lastDigit.Brush, _lastDigit.Bounds.Right + _lastDigit.ElementsWidth, _lastDigit.Bounds.Y)
            Else
                Dim sz As SizeF = e.Graphics.MeasureString(_designator, _font)
                e.Graphics.DrawString(_designator, _font, _lastDigit.Brush, _lastDigit.Bounds.Right + _lastDigit.ElementsWidth, _lastDigit.Bounds.Bottom - sz.Height)
            End If
        End If
    End Sub
    Private disposedValue As Boolean    ' Per rilevare chiamate ridondanti 
    ' Questo codice è aggiunto da Visual Basic per implementare in modo corretto il modello Disposable.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' The digits and the font are disposed only on an explicit Dispose call, not from
                ' a finalizer path.
                _h1.Dispose()
                _h2.Dispose()
                _m1.Dispose()
                _m2.Dispose()
                _s1.Dispose()
                _s2.Dispose()
                _font.Dispose()
                ' Detaches the Paint handler, so the owner no longer draws with what was released.
                _owner = Nothing
            End If
        End If
        ' Set outside the check, so any later call does nothing and never disposes the font or
        ' digits twice.
        Me.disposedValue = True
    End Sub
#Region " IDisposable Support "
    ' Questo codice stata aggiunto da Visual Basic per implementare correttamente il modello Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Non modificare questo il codice. Inserire il codice per la ripulitura in Dispose(ByVal disposizione As Boolean).
        Dispose(True)
        ' Tells the runtime not to finalize this object, since its resources have already been
        ' released.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
