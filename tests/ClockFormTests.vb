''' <summary>
''' Exercises ClockForm's menu commands and settings. The Options dialog writes to the clock and to
''' My.Settings on OK and changes neither on Cancel, menu items open their windows, and a configured
''' hotkey runs its command. Modal dialogs are answered through WhenShown, set up before the click
''' that opens them. Each test works on a fresh clock from ShowClock, and CloseAll afterwards
''' disposes every window and reloads the settings.
''' </summary>
Public Class ClockFormTests
    Implements IDisposable

    Private ReadOnly _clock As ClockForm = ShowClock()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub OptionsOkAppliesTheDialogAndCancelChangesNothing()
        WhenShown(Of OptionsDialog)(Sub(dialog)
                                        dialog.HourColorButton.BackColor = Color.Blue
                                        ' 100 is the id the say-date label carries in the Options
                                        ' dialog. The assertion below checks that the keys, not
                                        ' the id, end up in HotkeySayTime.
                                        dialog.SayDateHkLabel.Hotkey = New Hotkey(100, Keys.Control Or Keys.Q)
                                        dialog.OK_Button.PerformClick()
                                    End Sub)
        _clock.OptionsMenuItem.PerformClick()
        ' OK applies the colour both to the drawn hour hand and to the saved settings.
        Assert.Equal(Color.Blue, _clock.Clock1.HourHand.Color)
        Assert.Equal(Color.Blue, DesktopAlarmClock.My.MySettings.Default.HourColor)
        Assert.Equal(Keys.Control Or Keys.Q, DesktopAlarmClock.My.MySettings.Default.HotkeySayTime)

        WhenShown(Of OptionsDialog)(Sub(dialog)
                                        dialog.HourColorButton.BackColor = Color.Green
                                        dialog.Cancel_Button.PerformClick()
                                    End Sub)
        _clock.OptionsMenuItem.PerformClick()
        ' Green was set on the dialog only, so after Cancel the clock keeps the blue from the
        ' earlier OK.
        Assert.Equal(Color.Blue, _clock.HourColor)
    End Sub

    <Fact>
    Public Sub SettingsSavedAfterTheStartKeepTheirValues()
        ' The test command gives each run a new settings folder, so these are still the defaults.
        Dim settings = DesktopAlarmClock.My.MySettings.Default
        ' Save followed by Reload reads the values back from the store, so each value must survive
        ' that round trip unchanged.
        settings.Save()
        settings.Reload()
        Assert.Equal(Keys.Control Or Keys.D, settings.HotkeySayTime)
        Assert.Equal("Today is", settings.TodayAgent)
        Assert.Equal(Color.Lime, settings.DigitalTimeColor)
    End Sub

    <Fact>
    Public Sub OptionsLoadsTheClockValues()
        ' These are set on the clock before the dialog opens, so the dialog's controls must pick
        ' them up when it loads.
        _clock.HourWidth = 5
        _clock.BigMarkersView = BigMarkerView.Odds
        Dim loaded As Decimal, view As Object = Nothing
        WhenShown(Of OptionsDialog)(Sub(dialog)
                                        ' The values are read inside the callback, because the
                                        ' dialog is already closed by the time PerformClick
                                        ' returns.
                                        loaded = dialog.HourWidthUpDown.Value
                                        view = dialog.BigMarkersViewComboBox.SelectedItem
                                        dialog.Cancel_Button.PerformClick()
                                    End Sub)
        _clock.OptionsMenuItem.PerformClick()
        Assert.Equal(5D, loaded)
        Assert.Equal(BigMarkerView.Odds, view)
    End Sub

    <Fact>
    Public Sub MenuCommandsOpenTheirWindows()
        ' These three windows open without blocking, so the clicks return with the windows still
        ' shown. Only the calendar needs WhenShown.
        _clock.StopwatchMenuItem.PerformClick()
        _clock.TimeZonesMenuItem.PerformClick()
        _clock.EventsMenuItem.PerformClick()
        Dim calendarShown As Boolean
        WhenShown(Of CalendarDialog)(Sub(dialog)
                                         calendarShown = True
                                         dialog.Close()
                                     End Sub)
        _clock.CalendarMenuItem.PerformClick()
        Assert.True(calendarShown)
        Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).Select(Function(f) f.GetType()).ToArray()
        Assert.Contains(GetType(StopwatchForm), open)
        Assert.Contains(GetType(TimeZoneForm), open)
        Assert.Contains(GetType(EventsForm), open)

        Dim onTop As Boolean = _clock.TopMost
        ' One click toggles TopMost and keeps the menu check mark in step with it.
        _clock.AlwaysOnTopMenuItem.PerformClick()
        Assert.Equal(Not onTop, _clock.TopMost)
        Assert.Equal(_clock.TopMost, _clock.AlwaysOnTopMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub HotkeyRunsItsCommand()
        DesktopAlarmClock.My.MySettings.Default.HotkeyStopwatch = Keys.Control Or Keys.S
        ' OnKeyDown is protected on Control, so reflection calls it with the keys the setting was
        ' just given.
        Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        onKeyDown.Invoke(_clock, {New KeyEventArgs(Keys.Control Or Keys.S)})
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is StopwatchForm AndAlso f.Visible)
    End Sub

End Class
