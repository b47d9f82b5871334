''' <summary>
''' Runs EventsForm against its database file, deleting the file first so each test starts with no
''' events. Rows are added straight into the form's data set and written by the navigator's save
''' button. They are read back by opening a new form, whose Load fills the set from the file. The
''' tests check that saves keep, delete and number rows, that Alarm and Action decide which grid
''' cells are editable, and that date and time cells use pickers whose edits are saved, including an
''' edit still in progress.
''' </summary>
Public Class EventsDataTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' The database file that EventsForm_Load opens, deleted so that each test starts empty.
    ''' </summary>
    Private Shared Sub DeleteDatabase()
        IO.File.Delete(DatabasePath)
    End Sub

    ''' <summary>
    ''' Show runs the form's Load, and DoEvents lets the window handle the messages that showing it
    ''' posts before the test touches it.
    ''' </summary>
    Private Shared Function OpenEventsForm() As EventsForm
        Dim form As New EventsForm
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Adds a row to the form's data set, with the defaults that the form's Load set.
    ''' </summary>
    Private Shared Function AddEvent(ByVal form As EventsForm, ByVal alarm As String, ByVal action As String, ByVal information As String) As ClockDBDataSet.EventsTBRow
        Dim table As DataTable = form.ClockDBDataSet.Tables("EventsTB")
        ' NewRow is used rather than the typed add method, which would need a value for every
        ' column.
        Dim evRow As ClockDBDataSet.EventsTBRow = table.NewRow()
        evRow.Alarm = alarm
        evRow.Action = action
        evRow.Information = information
        ' The row is only added to the table; nothing reaches the file until the save button is
        ' clicked.
        table.Rows.Add(evRow)
        Return evRow
    End Function

    Private Shared Sub SaveAndClose(ByVal form As EventsForm)
        ' Close and Dispose after saving leave the next OpenEventsForm to read the file anew.
        form.EventsTBBindingNavigatorSaveItem.PerformClick()
        form.Close()
        form.Dispose()
    End Sub

    <Fact>
    Public Sub SavedEventsAreThereWhenReopened()
        DeleteDatabase()
        Dim form As EventsForm = OpenEventsForm()
        AddEvent(form, "Once", "Notify", "Dentist")
        AddEvent(form, "Daily", "Execute", "backup.exe")
        SaveAndClose(form)
        ' Saving refills the clock window's data set from the same database.
        Assert.Equal(2, DesktopAlarmClock.My.MyProject.Forms.ClockForm.ClockDBDataSet.EventsTB.Count)

        form = OpenEventsForm()
        ' Sorted by Information. The DataTable compares case-insensitively, so backup.exe comes
        ' before Dentist and the Daily row is first.
        Dim rows As DataRow() = form.ClockDBDataSet.Tables("EventsTB").Select("", "Information")
        Assert.Equal(2, rows.Length)
        Assert.Equal("Daily", rows(0)("Alarm"))
        Assert.Equal("backup.exe", rows(0)("Information"))
        Assert.Equal("Dentist", rows(1)("Information"))
        ' Each stored row got its own Id.
        Assert.NotEqual(CInt(rows(0)("Id")), CInt(rows(1)("Id")))
        ' A third event saved now gets an Id that none of the stored ones has.
        Dim added As ClockDBDataSet.EventsTBRow = AddEvent(form, "Weekends", "Notify", "Tennis")
        form.EventsTBBindingNavigatorSaveItem.PerformClick()
        ' After a save the data set holds no pending changes.
        Assert.False(form.ClockDBDataSet.HasChanges)
        ' The newly saved row's Id is larger than both of the stored ones.
        Assert.True(added.Id > Math.Max(CInt(rows(0)("Id")), CInt(rows(1)("Id"))))
        SaveAndClose(form)

        form = OpenEventsForm()
        ' All three rows, the two saved first and the one added later, come back from the file.
        Assert.Equal(3, form.ClockDBDataSet.Tables("EventsTB").Rows.Count)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub DeletedEventStaysDeleted()
        DeleteDatabase()
        Dim form As EventsForm = OpenEventsForm()
        AddEvent(form, "Once", "Notify", "Keep")
        AddEvent(form, "Once", "Notify", "Drop")
        SaveAndClose(form)

        form = OpenEventsForm()
        ' Find gives the Drop row's index in the binding source, and moving the position there
        ' makes it the row the delete button removes.
        form.EventsTBBindingSource.Position = form.EventsTBBindingSource.Find("Information", "Drop")
        form.BindingNavigatorDeleteItem.PerformClick()
        SaveAndClose(form)

        form = OpenEventsForm()
        ' Single also fails if the deleted row came back, so only Keep may be stored.
        Assert.Equal("Keep", form.ClockDBDataSet.Tables("EventsTB").Rows.Cast(Of DataRow).Single()("Information"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub AlarmAndActionDecideEditableCellsAndButtons()
        DeleteDatabase()
        Dim form As EventsForm = OpenEventsForm()
        Dim executeOnce As ClockDBDataSet.EventsTBRow = AddEvent(form, "Once", "Execute", "")
        Dim notifyDaily As ClockDBDataSet.EventsTBRow = AddEvent(form, "Daily", "Notify", "Call home")
        ' Refresh redraws the grid with both new rows before their cells are read.
        form.EventsTBDataGridView.Refresh()

        Assert.Equal(2, form.EventsTBDataGridView.Rows.Count)
        For Each row As DataGridViewRow In form.EventsTBDataGridView.Rows
            Dim evRow As ClockDBDataSet.EventsTBRow = CType(row.DataBoundItem, DataRowView).Row
            Dim informationButton As DataGridViewDisableButtonCell = row.Cells("InformationButtonColumn")
            If evRow Is executeOnce Then
                ' For Once with Execute, the date cell can be edited and the Information button is
                ' enabled.
                Assert.False(row.Cells("DateColumn").ReadOnly)
                Assert.True(informationButton.Enabled)
            Else
                Assert.Same(notifyDaily, evRow)
                ' For Daily with Notify, the date cell is read-only and the Information button is
                ' disabled.
                Assert.True(row.Cells("DateColumn").ReadOnly)
                Assert.False(informationButton.Enabled)
            End If
        Next
        form.EventsTBBindingNavigatorSaveItem.PerformClick()
        form.Dispose()
    End Sub

    <Fact>
    Public Sub DateAndTimeCellsAreEditedWithPickers()
        DeleteDatabase()
        Dim form As EventsForm = OpenEventsForm()
        AddEvent(form, "Once", "Notify", "Dentist")
        Dim grid As DataGridView = form.EventsTBDataGridView
        grid.Refresh()

        grid.CurrentCell = grid.Rows(0).Cells("DateColumn")
        grid.BeginEdit(True)
        ' BeginEdit puts a DateTimePicker in place as the editing control, for date and time cells
        ' alike.
        Dim picker As DateTimePicker = grid.EditingControl
        Assert.Equal(DateTimePickerFormat.Short, picker.Format)
        Assert.False(picker.ShowUpDown)
        grid.EndEdit()

        grid.CurrentCell = grid.Rows(0).Cells("TimeColumn")
        grid.BeginEdit(True)
        picker = grid.EditingControl
        ' The time cell uses the current culture's short time pattern and is set with up-down
        ' arrows instead of a drop-down calendar.
        Assert.Equal(DateTimePickerFormat.Custom, picker.Format)
        Assert.Equal(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern, picker.CustomFormat)
        Assert.True(picker.ShowUpDown)
        ' A new time in the picker reaches the row when the edit ends.
        picker.Value = picker.Value.Date.AddHours(6).AddMinutes(45)
        grid.EndEdit()
        Dim evRow As ClockDBDataSet.EventsTBRow = CType(grid.Rows(0).DataBoundItem, DataRowView).Row
        Assert.Equal(New TimeSpan(6, 45, 0), evRow.Time.TimeOfDay)
        form.EventsTBBindingNavigatorSaveItem.PerformClick()
        form.Dispose()
    End Sub

    <Fact>
    Public Sub PickerStepsChangeOnlyTheirRowAndSaveWritesTheEditInProgress()
        DeleteDatabase()
        Dim form As EventsForm = OpenEventsForm()
        For Each eventHour In {18, 10, 16}
            ' Each time is set on today's date, on the row AddEvent returns.
            AddEvent(form, "Once", "Notify", "At " & eventHour).Time = Date.Today.AddHours(eventHour)
        Next
        form.EventsTBBindingNavigatorSaveItem.PerformClick()
        Dim grid As DataGridView = form.EventsTBDataGridView
        ' Steps the picker of one row's time cell an hour at a time, up for positive counts and
        ' down for negative ones. It leaves the edit open.
        Dim stepTime = Sub(rowIndex As Integer, steps As Integer)
                           grid.CurrentCell = grid.Rows(rowIndex).Cells("TimeColumn")
                           grid.BeginEdit(True)
                           Dim picker As DateTimePicker = grid.EditingControl
                           For i As Integer = 1 To Math.Abs(steps)
                               picker.Value = picker.Value.AddHours(Math.Sign(steps))
                           Next
                       End Sub
        ' The last row, 18:00, steps down past 16:00; the first row, 10:00, is still being
        ' edited when Save is pressed.
        stepTime(2, -3)
        ' The rows were added as 18, 10 and 16, yet the results need index 0 to be the 10:00 event
        ' and index 2 the 18:00 one, so the saved grid is in time order.
        stepTime(0, 1)
        ' Save must take the still-open edit of row 0 with it, or At 10 would stay at 10.
        form.EventsTBBindingNavigatorSaveItem.PerformClick()
        form.Dispose()

        form = OpenEventsForm()
        Dim hours = form.ClockDBDataSet.EventsTB.ToDictionary(Function(row) row.Information, Function(row) row.Time.Hour)
        ' 18 stepped down three times gives 15, and 10 stepped up once gives 11. The 16:00 row,
        ' passed on the way down, keeps its hour.
        Assert.Equal(15, hours("At 18"))
        Assert.Equal(11, hours("At 10"))
        Assert.Equal(16, hours("At 16"))
        form.Dispose()
    End Sub

End Class
