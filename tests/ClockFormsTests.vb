''' <summary>
''' Runs the stopwatch and time-zone windows on their own and reads their shown digits through
''' private fields. The checks cover timing that starts, stops, resumes and resets, and a chosen
''' zone's clock and rules text.
''' </summary>
Public Class ClockFormsTests

    ''' <summary>
    ''' Folds the nine digits, from hours down to milliseconds, into one number. For example
    ''' 00:00:01.250 reads as 1250, so within a minute the difference of two readings is a
    ''' difference in milliseconds.
    ''' </summary>
    Private Shared Function Shown(ByVal f As StopwatchForm) As Integer
        Dim n As Integer = 0
        For Each name As String In {"_h1", "_h2", "_m1", "_m2", "_s1", "_s2", "_ms1", "_ms2", "_ms3"}
            n = n * 10 + CType(DigitTests.Field(f, name), Digit).Value
        Next
        Return n
    End Function

    <Fact>
    Public Sub StopwatchStartsStopsAndResets()
        Using f As New StopwatchForm
            f.Show()
            f.StartButton.PerformClick()
            Pump(300)
            f.StopButton.PerformClick()
            Dim stopped As Integer = Shown(f)
            Assert.True(stopped > 0)
            Pump(100)
            Assert.Equal(stopped, Shown(f))
            ' Start after Stop goes on from the time shown.
            f.StartButton.PerformClick()
            Pump(300)
            f.StopButton.PerformClick()
            ' Resuming adds to the stopped value, so another 300 ms of running must show at least
            ' 150 more than before.
            Assert.True(Shown(f) > stopped + 150)
            f.ResetButton.PerformClick()
            Assert.Equal(0, Shown(f))
            ' After Reset, Start counts from zero.
            f.StartButton.PerformClick()
            Pump(100)
            f.StopButton.PerformClick()
            Assert.True(Shown(f) < stopped)
        End Using
    End Sub

    <Fact>
    Public Sub TimeZoneShowsClockAndRules()
        Using f As New TimeZoneForm
            f.Show()
            ' Takes the first zone that has adjustment rules and a base offset unlike the local
            ' one. The rules text then has content, and the zone's time differs from local time.
            Dim zone As TimeZoneInfo = f.TimeZonesComboBox.Items.Cast(Of TimeZoneInfo).First(Function(z) z.GetAdjustmentRules.Length > 0 AndAlso z.BaseUtcOffset <> TimeZoneInfo.Local.BaseUtcOffset)
            f.TimeZonesComboBox.SelectedItem = zone
            Pump(300)
            Assert.Contains(zone.StandardName & " Adjustment rules", f.TimeZoneTextBox.Text)
            Assert.Contains("Annual Start: ", f.TimeZoneTextBox.Text)
            Dim clock As DigitalClock = CType(f.GetType.GetProperty("_dClock", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DigitalClock)
            Dim expected As Date = TimeZoneInfo.ConvertTimeFromUtc(Date.UtcNow, zone)
            ' The expected time is taken after the display has updated, so the shown value may lag
            ' it by up to one second but may not be ahead of it.
            Assert.InRange(clock.Value, expected.AddSeconds(-1), expected)
        End Using
    End Sub

End Class
