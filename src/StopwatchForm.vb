''' <summary>
''' Represents the stopwatch form.
''' </summary>
Public Class StopwatchForm
    ''' <summary>
    ''' Nine Digit displays, two each for hours, minutes and seconds and three for milliseconds,
    ''' laid out left to right in this order. Timer1_Tick writes their Value and ResetButton_Click
    ''' zeroes them.
    ''' </summary>
    Private _h1 As Digit
    Private _h2 As Digit
    Private _m1 As Digit
    Private _m2 As Digit
    Private _s1 As Digit
    Private _s2 As Digit
    Private _ms1 As Digit
    Private _ms2 As Digit
    Private _ms3 As Digit
    ''' <summary>
    ''' The only source of elapsed time. Timer1 just samples it, so tick timing does not affect the
    ''' measured value.
    ''' </summary>
    Private sw As Stopwatch

    Private Sub StopwatchForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disabling the timer on close keeps ticks from writing to the digits once the form is
        ' gone.
        Timer1.Enabled = False
    End Sub

    Private Sub StopwatchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim color As Color
        Dim height As Single = 60
        Dim blockWidth As Single
        Dim elementsGap As Single
        color = My.Settings.DigitalTimeColor
        ' With height 60, blockWidth is 6, digitSpacing is 6 and groupSpacing is CInt(19) = 19.
        blockWidth = height / 10.0F
        elementsGap = 1
        Dim digitSpacing As Integer = CInt(blockWidth)
        Dim groupSpacing As Integer = CInt(3 * blockWidth + 1)
        ' Each later digit is placed from the previous one's Bounds.Right, so the construction
        ' order fixes the layout. Only _h1 gets the extra True argument.
        _h1 = New Digit(Panel1, "h1", color, New Point(20, 20), height, blockWidth, elementsGap, True)
        _h2 = New Digit(Panel1, "h2", color, New Point(_h1.Bounds.Right + digitSpacing, _h1.Location.Y), height, blockWidth, elementsGap)
        ' The wider groupSpacing between groups leaves room for the separator marks that
        ' Panel1_Paint draws at Bounds.Right + ElementsWidth.
        _m1 = New Digit(Panel1, "m1", color, New Point(_h2.Bounds.Right + groupSpacing, _h2.Location.Y), height, blockWidth, elementsGap)
        _m2 = New Digit(Panel1, "m2", color, New Point(_m1.Bounds.Right + digitSpacing, _m1.Location.Y), height, blockWidth, elementsGap)
        _s1 = New Digit(Panel1, "s1", color, New Point(_m2.Bounds.Right + groupSpacing, _m2.Location.Y), height, blockWidth, elementsGap)
        _s2 = New Digit(Panel1, "s2", color, New Point(_s1.Bounds.Right + digitSpacing, _s1.Location.Y), height, blockWidth, elementsGap)
        _ms1 = New Digit(Panel1, "ms1", color, New Point(_s2.Bounds.Right + groupSpacing, _s2.Location.Y), height, blockWidth, elementsGap)
        _ms2 = New Digit(Panel1, "ms2", color, New Point(_ms1.Bounds.Right + digitSpacing, _ms1.Location.Y), height, blockWidth, elementsGap)
        _ms3 = New Digit(Panel1, "ms3", color, New Point(_ms2.Bounds.Right + digitSpacing, _ms2.Location.Y), height, blockWidth, elementsGap)
        ResetButton.ForeColor = color
        StopButton.ForeColor = color
        StartButton.ForeColor = color
        sw = New Stopwatch
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

        Dim r As Rectangle

        ' Separators after hours and minutes follow the current culture's time separator. ":"
        ' draws two squares, a quarter of the digit height from its top and bottom. "." draws one
        ' square at the bottom. Any other separator draws nothing there.
        If System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = ":" Then
            ' For example, with Height 60 the top square starts 15 below the digit's top edge.
            r = New Rectangle(_h2.Bounds.Right + _h2.ElementsWidth, _h2.Bounds.Y + _h2.Height / 4, _h2.ElementsWidth, _h2.ElementsWidth)
            e.Graphics.FillRectangle(_h2.Brush, r)
            r = New Rectangle(_h2.Bounds.Right + _h2.ElementsWidth, _h2.Bounds.Bottom - _h2.Height / 4 - _h2.ElementsWidth, _h2.ElementsWidth, _h2.ElementsWidth)
            e.Graphics.FillRectangle(_h2.Brush, r)
        ElseIf System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = "." Then
            r = New Rectangle(_h2.Bounds.Right + _h2.ElementsWidth, _h2.Bounds.Bottom - _h2.ElementsWidth, _h2.ElementsWidth, _h2.ElementsWidth)
            e.Graphics.FillRectangle(_h2.Brush, r)
        End If
        If System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = ":" Then
            r = New Rectangle(_m2.Bounds.Right + _m2.ElementsWidth, _m2.Bounds.Y + _m2.Height / 4, _m2.ElementsWidth, _m2.ElementsWidth)
            e.Graphics.FillRectangle(_m2.Brush, r)
            r = New Rectangle(_m2.Bounds.Right + _m2.ElementsWidth, _m2.Bounds.Bottom - _m2.Height / 4 - _m2.ElementsWidth, _m2.ElementsWidth, _m2.ElementsWidth)
            e.Graphics.FillRectangle(_m2.Brush, r)
        ElseIf System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator = "." Then
            r = New Rectangle(_m2.Bounds.Right + _m2.ElementsWidth, _m2.Bounds.Bottom - _m2.ElementsWidth, _m2.ElementsWidth, _m2.ElementsWidth)
            e.Graphics.FillRectangle(_m2.Brush, r)
        End If
        ' The mark between seconds and milliseconds is always a single bottom square, whatever the
        ' culture.
        r = New Rectangle(_s2.Bounds.Right + _s2.ElementsWidth, _s2.Bounds.Bottom - _s2.ElementsWidth, _s2.ElementsWidth, _s2.ElementsWidth)
        e.Graphics.FillRectangle(_s2.Brush, r)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim hour As Integer
        Dim min As Integer
        Dim milliseconds As Integer
        Dim sec As Integer
        Dim numToDigit As String

        ' Elapsed.Milliseconds is the 0–999 component, not the total. Values are split into
        ' decimal digits through their invariant-culture string, e.g. 47 becomes "47", giving ms1
        ' 0, ms2 4, ms3 7.
        milliseconds = sw.Elapsed.Milliseconds
        If milliseconds < 10 Then
            _ms1.Value = 0
            _ms2.Value = 0
            _ms3.Value = milliseconds
        ElseIf milliseconds < 100 Then
            numToDigit = milliseconds.ToString(Globalization.CultureInfo.InvariantCulture)
            _ms1.Value = 0
            _ms2.Value = CInt(numToDigit.Substring(0, 1))
            _ms3.Value = CInt(numToDigit.Substring(1, 1))
        Else
            numToDigit = milliseconds.ToString(Globalization.CultureInfo.InvariantCulture)
            _ms1.Value = CInt(numToDigit.Substring(0, 1))
            _ms2.Value = CInt(numToDigit.Substring(1, 1))
            _ms3.Value = CInt(numToDigit.Substring(2, 1))
        End If

        ' Seconds and Minutes are 0–59 components, so two digits always suffice and the Else
        ' branch always sees a two-character string.
        sec = sw.Elapsed.Seconds
        If sec < 10 Then
            _s1.Value = 0
            _s2.Value = sec
        Else
            numToDigit = sec.ToString(Globalization.CultureInfo.InvariantCulture)
            _s1.Value = CInt(numToDigit.Substring(0, 1))
            _s2.Value = CInt(numToDigit.Substring(1, 1))
        End If

        min = sw.Elapsed.Minutes
        If min < 10 Then
            _m1.Value = 0
            _m2.Value = min
        Else
            numToDigit = min.ToString(Globalization.CultureInfo.InvariantCulture)
            _m1.Value = CInt(numToDigit.Substring(0, 1))
            _m2.Value = CInt(numToDigit.Substring(1, 1))
        End If

        ' Elapsed.Hours is the 0–23 component of the TimeSpan, so whole days are not shown.
        hour = sw.Elapsed.Hours
        If hour < 10 Then
            _h1.Value = 0
            _h2.Value = hour
        Else
            numToDigit = hour.ToString(Globalization.CultureInfo.InvariantCulture)
            _h1.Value = CInt(numToDigit.Substring(0, 1))
            _h2.Value = CInt(numToDigit.Substring(1, 1))
        End If

    End Sub

    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        ' The guard prevents a second Start or timer restart while already running.
        If Not sw.IsRunning Then
            ' Start after Stop resumes from the elapsed time; only Reset counts again from zero.
            sw.Start()
            Timer1.Start()
        End If
    End Sub

    Private Sub StopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopButton.Click
        ' Stopwatch.Stop keeps the elapsed time. Stopping the timer too freezes the digits at the
        ' last tick, which can trail sw.Elapsed by up to one timer interval.
        sw.Stop()
        Timer1.Stop()
    End Sub

    Private Sub ResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        ' The elapsed time is cleared with the display, so the next Start counts from zero.
        If sw.IsRunning Then
            sw.Stop()
            Timer1.Stop()
        End If
        ' Reset zeroes the elapsed time. The digits are then cleared by hand because no timer tick
        ' will refresh them while stopped.
        sw.Reset()
        _h1.Value = 0
        _h2.Value = 0
        _m1.Value = 0
        _m2.Value = 0
        _s1.Value = 0
        _s2.Value = 0
        _ms1.Value = 0
        _ms2.Value = 0
        _ms3.Value = 0
    End Sub


End Class
