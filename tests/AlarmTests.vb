''' <summary>
''' Tests ClockForm.IsDue, which takes an event row, the current moment and the clock's start time
''' and decides whether the alarm fires at that moment. The second class raises real alarms on a
''' shown clock window. The due-rule tests build rows in a detached shared table and touch neither a
''' database nor a form. The action tests save rows through the clock's own adapter, then pump the
''' message loop until the launched program or the Events window has done its part.
''' </summary>
Public Class AlarmTests

    Private Shared ReadOnly Table As New ClockDBDataSet.EventsTBDataTable()

    ''' <summary>
    ''' Ahead is the sixth column, stored as a Short. The date column gets only the day part of
    ''' time, and every row is an active-by-default Notify with empty texts.
    ''' </summary>
    Private Shared Function Row(ByVal alarm As AlarmType, ByVal time As Date, Optional ByVal ahead As Integer = 0, Optional ByVal active As Boolean = True) As ClockDBDataSet.EventsTBRow
        Return Table.AddEventsTBRow(active, alarm.ToString(), time.Date, time, 0, CShort(ahead), "Notify", "", "", "")
    End Function

    <Fact>
    Public Sub DueRuleFollowsTheAlarmType()
        ' 2026-12-19 is a Saturday.
        Dim saturday As New Date(2026, 12, 19, 7, 30, 0)
        Dim monday As Date = saturday.AddDays(2)
        ' Once matches only its own day and minute. Every row in this test is something other than
        ' AfterStart, and each check passes Date.MinValue as the start time.
        Assert.True(ClockForm.IsDue(Row(AlarmType.Once, saturday), saturday, Date.MinValue))
        Assert.False(ClockForm.IsDue(Row(AlarmType.Once, saturday), saturday.AddDays(1), Date.MinValue))
        ' Daily ignores the stored day: a row made on Saturday is due on Monday. It still needs
        ' the exact minute, so 07:31 is not due.
        Assert.True(ClockForm.IsDue(Row(AlarmType.Daily, saturday), monday, Date.MinValue))
        Assert.False(ClockForm.IsDue(Row(AlarmType.Daily, saturday), monday.AddMinutes(1), Date.MinValue))
        ' The day stored in the row does not decide the weekly types. A Weekends row dated Monday
        ' fires on Sunday, and a Mondays row dated Saturday fires on Monday.
        Assert.True(ClockForm.IsDue(Row(AlarmType.Weekends, monday), saturday.AddDays(1), Date.MinValue))
        Assert.False(ClockForm.IsDue(Row(AlarmType.Weekends, saturday), monday, Date.MinValue))
        Assert.True(ClockForm.IsDue(Row(AlarmType.Mondays, saturday), monday, Date.MinValue))
        Assert.False(ClockForm.IsDue(Row(AlarmType.Saturdays, saturday), monday, Date.MinValue))
    End Sub

    <Fact>
    Public Sub AfterStartFiresOnceItsTimeHasPassed()
        Dim start As New Date(2026, 12, 19, 7, 30, 20)
        ' Start is 07:30:20. With zero minutes ahead the alarm is due at 07:31, the first whole
        ' minute checked after that moment.
        Assert.True(ClockForm.IsDue(Row(AlarmType.AfterStart, start, 0), start.Date.AddHours(7).AddMinutes(31), start))
        ' With 5 the threshold is 07:35:20, so 07:35 is too early and 07:36 is due. The column
        ' that other types count before their time is counted here after the start.
        Assert.False(ClockForm.IsDue(Row(AlarmType.AfterStart, start, 5), start.Date.AddHours(7).AddMinutes(35), start))
        Assert.True(ClockForm.IsDue(Row(AlarmType.AfterStart, start, 5), start.Date.AddHours(7).AddMinutes(36), start))
    End Sub

    <Fact>
    Public Sub AheadEventsFireEarlierAndInactiveOnesNever()
        Dim eventTime As New Date(2026, 12, 31, 0, 10, 0)
        ' Fifteen minutes ahead of 00:10 is 23:55 on the day before, so the Once row fires on the
        ' previous date. At its own time it is no longer due.
        Assert.True(ClockForm.IsDue(Row(AlarmType.Once, eventTime, 15), eventTime.AddMinutes(-15), Date.MinValue))
        Assert.False(ClockForm.IsDue(Row(AlarmType.Once, eventTime, 15), eventTime, Date.MinValue))
        ' The last Row argument clears the active flag, and then the row is not due even at its
        ' exact time.
        Assert.False(ClockForm.IsDue(Row(AlarmType.Once, eventTime, 0, False), eventTime, Date.MinValue))
    End Sub

End Class

''' <summary>
''' Raises alarms on the default ClockForm instance that ShowClock shows after deleting the database
''' file. xUnit makes a new instance of the class for each test, so each test gets that setup, and
''' Dispose closes every form and reloads the settings.
''' </summary>
Public Class AlarmActionTests
    Implements IDisposable

    Private ReadOnly _clock As ClockForm = ShowClock()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Saves the row through the clock's own table adapter, so it is in the database with its Id
    ''' before RaiseAlarm sees it. For Execute, Information carries the program and Arguments its
    ''' command line.
    ''' </summary>
    Private Function SavedRow(ByVal action As EventType, ByVal information As String, ByVal arguments As String) As ClockDBDataSet.EventsTBRow
        Dim row = _clock.ClockDBDataSet.EventsTB.AddEventsTBRow(True, "Once", Date.Today, Date.Now, 0, 0, action.ToString(), information, arguments, "")
        _clock.EventsTBTableAdapter.Update(_clock.ClockDBDataSet.EventsTB)
        Return row
    End Function

    <Fact>
    Public Sub ExecuteEventStartsItsProgram()
        ' The script writes to the file named by its first argument. A file appearing there shows
        ' that /bin/sh ran with the arguments taken from the row.
        Dim script As String = IO.Path.GetTempFileName()
        Dim output As String = script & ".out"
        IO.File.WriteAllText(script, "echo executed > ""$1""" & vbLf)
        _clock.RaiseAlarm(SavedRow(EventType.Execute, "/bin/sh", script & " " & output))
        PumpUntil(Function() IO.File.Exists(output), 10000)
        ' The launch completes on the message loop.
        Pump(500)
        Assert.Equal("executed", IO.File.ReadAllText(output).Trim())
        ' -1 means no alarm is waiting, so a finished Execute event leaves nothing raised.
        Assert.Equal(-1, _clock.AlarmingId)
    End Sub

    <Fact>
    Public Sub NotifyEventAlarmsUntilIGotIt()
        Dim row = SavedRow(EventType.Notify, "Meeting", "")
        Dim id As Integer = row.Id
        _clock.RaiseAlarm(row)
        ' A Notify event, unlike Execute, stays the alarming event until the user confirms it.
        Assert.Equal(id, _clock.AlarmingId)

        ' A double-click on the character opens the Events window on the alarming event; closed
        ' without "I got it!", the alarm stays raised, and the next double-click shows it again.
        Dim doubleClick = GetType(AgentCharacter).GetMethod("OnAgentCharacterDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' The handler is private, so reflection calls it with a left-button double-click.
        doubleClick.Invoke(_clock.Character, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        DesktopAlarmClock.My.MyProject.Forms.EventsForm.Close()
        Assert.Equal(id, _clock.AlarmingId)
        doubleClick.Invoke(_clock.Character, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        Dim events = DesktopAlarmClock.My.MyProject.Forms.EventsForm
        Assert.Equal(ViewTypes.Alarming, events.ColoredEvents.GetEvent(id).ViewType)
        events.IGotItButton.PerformClick()
        Assert.Equal(-1, _clock.AlarmingId)
        ' Confirming clears AlarmingId and removes this Once row from the clock's data set.
        Assert.Null(_clock.ClockDBDataSet.EventsTB.FindById(id))
    End Sub

End Class
