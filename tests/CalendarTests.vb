''' <summary>
''' Drives CalendarDialog against events held in the clock window's data set. Choosing a range of
''' days lists the events that fall on those days, and the filter combo narrows the list by action.
''' The calendar can also hand a day to the Events window, which then shows a new row for it. Every
''' test starts from ShowClock's fresh clock and deleted database, and ends with CloseAll.
''' </summary>
Public Class CalendarTests
    Implements IDisposable

    ' 2026-12-19 is a Saturday.
    Private Shared ReadOnly Saturday As New Date(2026, 12, 19)
    Private ReadOnly _clock As ClockForm = ShowClock()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Rows go into the clock's data set at 09:00 on the given day and stay unsaved unless a test
    ''' saves them.
    ''' </summary>
    Private Sub AddEvent(ByVal alarm As AlarmType, ByVal action As EventType, ByVal note As String, ByVal day As Date)
        _clock.ClockDBDataSet.EventsTB.AddEventsTBRow(True, alarm.ToString(), day, day.AddHours(9), 0, 0, action.ToString(), note, "", "")
    End Sub

    <Fact>
    Public Sub SelectedDaysListTheirEventsThroughTheFilter()
        AddEvent(AlarmType.Once, EventType.Notify, "OnceMonday", Saturday.AddDays(2))
        AddEvent(AlarmType.Once, EventType.Notify, "OnceFriday", Saturday.AddDays(-1))
        AddEvent(AlarmType.Daily, EventType.Execute, "DailyRun", Saturday)
        AddEvent(AlarmType.Weekends, EventType.Notify, "WeekendNote", Saturday)
        AddEvent(AlarmType.Sundays, EventType.Notify, "SundayNote", Saturday)
        AddEvent(AlarmType.Tuesdays, EventType.Notify, "TuesdayNote", Saturday)
        Dim calendar As New CalendarDialog()
        calendar.Show()
        ' The range runs from Saturday to Monday. The Monday Once event and the Daily, Weekends
        ' and Sundays events fall in it, while the Friday Once and the Tuesdays events do not.
        calendar.MonthCalendar1.SetSelectionRange(Saturday, Saturday.AddDays(2))
        Dim listing As String = calendar.RichTextBoxCtrl1.Text
        For Each note In {"OnceMonday", "DailyRun", "WeekendNote", "SundayNote"}
            Assert.Contains(note, listing)
        Next
        Assert.DoesNotContain("OnceFriday", listing)
        Assert.DoesNotContain("TuesdayNote", listing)
        ' Printing needs a printer, listing or not.
        Assert.Equal(PrinterSettings.InstalledPrinters.Count > 0, calendar.PrintButton.Enabled)

        ' Picking Notify drops the Execute event from the listing and keeps the Notify ones.
        calendar.EventFilterComboBox.SelectedItem = EventFilter.Notify
        Assert.DoesNotContain("DailyRun", calendar.RichTextBoxCtrl1.Text)
        Assert.Contains("WeekendNote", calendar.RichTextBoxCtrl1.Text)
    End Sub

    <Fact>
    Public Sub AddEventsOnADayShowsTheOpenEventsWindowWithANewRow()
        AddEvent(AlarmType.Once, EventType.Notify, "Stored", Saturday.AddDays(7))
        ' The stored row makes the Events window start with one row, so the row the calendar adds
        ' is the second.
        _clock.EventsTBTableAdapter.Update(_clock.ClockDBDataSet.EventsTB)
        _clock.EventsMenuItem.PerformClick()
        ' The handler waits on a timer, so it is set up before the click that shows the calendar.
        ' It then runs while that click is still inside the dialog's loop.
        WhenShown(Of CalendarDialog)(Sub(dialog)
                                         dialog.MonthCalendar1.SetDate(Saturday)
                                         dialog.AddEventsMenuItem.PerformClick()
                                     End Sub)
        _clock.CalendarMenuItem.PerformClick()
        Dim events = DesktopAlarmClock.My.MyProject.Forms.EventsForm
        Assert.True(events.Visible)
        ' The Events window's current row is the one the calendar added. It is dated Saturday and
        ' shown with the Add view type.
        Dim added = CType(CType(events.EventsTBBindingSource.Current, DataRowView).Row, ClockDBDataSet.EventsTBRow)
        Assert.Equal(2, events.ClockDBDataSet.EventsTB.Count)
        Assert.Equal(Saturday, added.OnceDate)
        Assert.Equal(ViewTypes.Add, events.ColoredEvents.GetEvent(added.Id).ViewType)
    End Sub

    <Fact>
    Public Sub AddOnARangeMakesOneRowADay()
        Dim events = DesktopAlarmClock.My.MyProject.Forms.EventsForm
        ' Three days with the Add view and no input form make the window create one row for each
        ' day when it is shown.
        events.SelectionRange = New SelectionRange(Saturday, Saturday.AddDays(2))
        events.View = ViewTypes.Add
        events.ShowEventsInputForm = False
        events.Show()
        Dim days = events.EventsTBBindingSource.List.Cast(Of DataRowView)().Select(Function(view) CDate(view("OnceDate")))
        ' Days are sorted before comparing, because only the set of dates is checked, not the list
        ' order.
        Assert.Equal({Saturday, Saturday.AddDays(1), Saturday.AddDays(2)}, days.OrderBy(Function(d) d).ToArray())
        Assert.Equal(3, events.EventsTBDataGridView.RowCount)
    End Sub

End Class
