' Edits the scheduled events table in a data-bound grid, loading it from a Jet database under the
' common application data folder and saving changes back through the table adapter. Before the
' form is shown, a caller sets View plus its matching input: SelectionRange for Add,
' SelectedEvents for ViewOrEdit, AlarmingId for Alarming. Load then fills the table, adds or
' locates rows and records their Ids in the colored-events collection. CellFormatting reads that
' collection to tint rows by view type, and RowPrePaint sets per-row read-only cells and button
' states from the Alarm, Action and Information values. Every save path calls Validate and EndEdit
' before Update, then has ClockForm reload its own data.
Imports System.Text


Public Class EventsForm

    ''' <summary>
    ''' dates
    ''' </summary>
    Private _selectionRange As SelectionRange

    ''' <summary>
    ''' Colored events.
    ''' </summary>
    Private _coloredEvents As New ScheduledEventCollection

    ''' <summary>
    ''' View
    ''' </summary>
    Private _view As ViewTypes

    ''' <summary>
    ''' AlarmingId
    ''' </summary>
    Private _alarmingId As Integer = -1

    ''' <summary>
    ''' Selected events.
    ''' </summary>
    Private _selectedEvents As New ObjectModel.Collection(Of ClockDBDataSet.EventsTBRow)

    ''' <summary>
    ''' Show or not events input form.
    ''' </summary>
    Private _showEventsInputForm As Boolean

    ''' <summary>
    ''' Flag indicating whether a grid cell raised an error when validated.
    ''' </summary>
    Private _dataError As Boolean

    ''' <summary>
    ''' Returns colored events.
    ''' </summary>
    Public ReadOnly Property ColoredEvents() As ScheduledEventCollection
        Get
            ' The same collection instance is read by CellFormatting on every paint, so adding or
            ' removing an entry changes a row's color on the next repaint.
            Return _coloredEvents
        End Get
    End Property

    ''' <summary>
    ''' When False, Add view creates the new rows from the selection range alone, without prompting
    ''' for event details.
    ''' </summary>
    Public Property ShowEventsInputForm() As Boolean
        Get
            Return _showEventsInputForm
        End Get
        Set(ByVal value As Boolean)
            _showEventsInputForm = value
        End Set
    End Property

    ''' <summary>
    ''' Indicates selected event(s) id when view is "Edit".
    ''' </summary>
    Public ReadOnly Property SelectedEvents() As ObjectModel.Collection(Of ClockDBDataSet.EventsTBRow)
        Get
            ' Callers fill this live collection before the form loads in ViewOrEdit view, and Load
            ' colors each listed row and moves to the first one.
            Return _selectedEvents
        End Get
    End Property

    ''' <summary>
    ''' Indicates event Id of the alarming event when view is "Alarming".
    ''' </summary>
    Public Property AlarmingId() As Integer
        Get
            Return _alarmingId
        End Get
        Set(ByVal value As Integer)
            ' Only a real change does any work, so assigning the current value again neither
            ' re-adds an entry nor moves the grid position.
            If AlarmingId <> value Then
                ' A real Id either gains a new Alarming entry or has its existing entry switched
                ' to Alarming, so a row can carry only one color at a time.
                If value <> -1 Then
                    Dim ev As ScheduledEvent = _coloredEvents.GetEvent(value)
                    If ev Is Nothing Then
                        _coloredEvents.Add(New ScheduledEvent(value, ViewTypes.Alarming))
                    Else
                        ev.ViewType = ViewTypes.Alarming
                    End If
                Else
                    ' Clearing to -1 drops the entry of the Id that was alarming until now, which
                    ' is why this runs before _alarmingId is overwritten.
                    _coloredEvents.Remove(_coloredEvents.GetEvent(AlarmingId))
                End If
                _alarmingId = value
                ' The grid is repainted so CellFormatting applies the new orange highlight, and
                ' the binding position then jumps to the alarming row; Find returns -1 when no row
                ' has that Id.
                Me.EventsTBDataGridView.Invalidate()
                Me.EventsTBBindingSource.Position = Me.EventsTBBindingSource.Find("Id", Me.AlarmingId)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads in Add view, because Load reads its Start and End to
    ''' decide how many rows to create.
    ''' </summary>
    Public Property SelectionRange() As SelectionRange
        Get
            Return _selectionRange
        End Get
        Set(ByVal value As SelectionRange)
            _selectionRange = value
        End Set
    End Property

    ''' <summary>
    ''' Read only once, when the form loads, to choose how rows are prepared; closing the form
    ''' resets it to None.
    ''' </summary>
    Public Property View() As ViewTypes
        Get
            Return _view
        End Get
        Set(ByVal value As ViewTypes)
            If _view <> value Then
                _view = value
            End If
        End Set
    End Property

    ''' <summary>
    '''  Advanced mode.
    ''' </summary>
    Public Property Advanced() As Boolean
        Get
            ' The button shows the mode it will switch to, so a caption of "Basic" means advanced
            ' mode is on.
            Return Me.EditingViewButton.Text = "Basic"
        End Get
        Set(ByVal value As Boolean)
            ' Advanced mode only shows or hides the four argument and verb columns; their cell
            ' values are kept either way.
            Me.EventsTBDataGridView.Columns("ArgumentsButtonColumn").Visible = value
            Me.EventsTBDataGridView.Columns("ArgumentsColumn").Visible = value
            Me.EventsTBDataGridView.Columns("AttainButtonColumn").Visible = value
            Me.EventsTBDataGridView.Columns("AttainColumn").Visible = value
            If value Then
                Me.EditingViewButton.Text = "Basic"
                Me.EditingViewButton.ToolTipText = "Switch to basic editing mode."
            Else
                Me.EditingViewButton.Text = "Advanced"
                Me.EditingViewButton.ToolTipText = "Switch to advanced editing mode."
            End If
        End Set
    End Property

    Public Sub New()

        ' Combo box columns reject values missing from their Items list, so every value the table
        ' may hold is loaded here before any data is bound.
        Me.InitializeComponent()
        For Each alarmValue As AlarmType In [Enum].GetValues(GetType(AlarmType))
            ' Alarm and action cells store enum member names as text, which is why names rather
            ' than numeric values are listed.
            CType(Me.EventsTBDataGridView.Columns("AlarmColumn"), DataGridViewComboBoxColumn).Items.Add([Enum].GetName(GetType(AlarmType), alarmValue))
        Next
        Dim h As Int16 = 0
        While h <= 23
            ' Hours and minutes are offered as Int16 values 0 to 23 and 0 to 59.
            CType(Me.EventsTBDataGridView.Columns("HoursColumn"), DataGridViewComboBoxColumn).Items.Add(h)
            h += 1
        End While
        Dim m As Int16 = 0
        While m <= 59
            CType(Me.EventsTBDataGridView.Columns("MinutesColumn"), DataGridViewComboBoxColumn).Items.Add(m)
            m += 1
        End While
        For Each actionValue As EventType In [Enum].GetValues(GetType(EventType))
            CType(Me.EventsTBDataGridView.Columns("ActionColumn"), DataGridViewComboBoxColumn).Items.Add([Enum].GetName(GetType(EventType), actionValue))
        Next
        ' Set Advanced mode.
        Me.Advanced = False

    End Sub

    ''' <summary>
    ''' Pushes the grid's pending edit into its row, as Validate does on Windows (Mono's
    ''' ContainerControl.Validate is not implemented).
    ''' </summary>
    Public Shadows Function Validate() As Boolean
        ' EndEdit returns False when the pending edit could not be committed; a parse failure
        ' raises DataError, which sets _dataError for the save handler.
        Return Me.EventsTBDataGridView.EndEdit()
    End Function

    Private Sub EventsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        _view = ViewTypes.None
    End Sub

    Private Sub EventsForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' The pending cell edit and the current row edit are committed first, so HasChanges also
        ' counts a change the user is still typing.
        Me.Validate()
        Me.EventsTBBindingSource.EndEdit()
        If Me.ClockDBDataSet.HasChanges Then
            Dim result As DialogResult = MessageBox.Show(Me, "Would you like to save the changes to event(s)?", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Select Case result
                Case Windows.Forms.DialogResult.Yes
                    Me.Validate()
                    Me.EventsTBBindingSource.EndEdit()
                    ' The saved rows are written to the database, then ClockForm reloads its own
                    ' copy so its alarms follow the edits.
                    Me.EventsTBTableAdapter.Update(Me.ClockDBDataSet.EventsTB)
                    ClockForm.FillDataSet()
                Case Windows.Forms.DialogResult.No
                    'You are not saving
                Case Windows.Forms.DialogResult.Cancel
                    ' Cancel leaves the form open with the unsaved edits still in place.
                    e.Cancel = True
            End Select
        End If

    End Sub

    Private Sub EventsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' New rows default to the clock's current day, and to its current hour and minute with
        ' seconds dropped.
        Dim clockValue As DateTime = ClockForm.Clock1.Value

        Me.IGotItButton.Visible = False

        ' Set default value for "Date" and "Time" columns.
        Me.ClockDBDataSet.EventsTB.Columns("OnceDate").DefaultValue = New Date(clockValue.Year, clockValue.Month, clockValue.Day)
        Me.ClockDBDataSet.EventsTB.Columns("Time").DefaultValue = New Date(clockValue.Year, clockValue.Month, clockValue.Day, clockValue.Hour, clockValue.Minute, 0)

        Dim databasePath As String

        ' The database path is the common application data folder, then the company name and
        ' product name folders, then ClockDB.mdb.
        databasePath = _
        [Environment].GetFolderPath([Environment].SpecialFolder.CommonApplicationData) & _
        "\" & My.Application.Info.CompanyName & _
        "\" & My.Application.Info.ProductName & "\ClockDB.mdb"

        Me.EventsTBTableAdapter.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & databasePath

        ' The table is refilled on every load, so rows added or changed elsewhere since the last
        ' visit appear; stale colors are cleared with it.
        Me.EventsTBTableAdapter.Fill(Me.ClockDBDataSet.EventsTB)
        _coloredEvents.Clear()
        ' Holds the Id of the first row to be selected, staying -1 until a row is added or found.
        Dim selectedId As Integer = -1

        Select Case _view
            Case ViewTypes.Alarming
                _coloredEvents.Add(New ScheduledEvent(Me.AlarmingId, ViewTypes.Alarming))
                Me.EventsTBBindingSource.Position = EventsTBBindingSource.Find("Id", Me.AlarmingId)
            Case ViewTypes.Add
                ' It happens when the user clicks on the 'Add' button.
                Dim res As DialogResult ' event(s) input form 'OK' button is the default button.
                ' A range spanning several days gets one row per day, both ends included; a
                ' single-day selection takes the other branch and gets one row stamped with Start.
                If Me.SelectionRange.Start < Me.SelectionRange.End Then
                    Dim eventsInputForm As New EventsInputForm
                    Dim evRow As ClockDBDataSet.EventsTBRow
                    If Me._showEventsInputForm Then
                        ' res stays DialogResult.None when the input form is not shown, which
                        ' sends every row down the plain-date branch below.
                        res = eventsInputForm.ShowDialog(Me)
                    End If
                    Dim d As Date = Me.SelectionRange.Start
                    ' For example, Start on a day at midnight and End two days later at midnight
                    ' make d take three values, so three rows are added, each with the same time
                    ' of day from the dialog.
                    While d <= Me.SelectionRange.End
                        Dim drv As DataRowView = Me.EventsTBBindingSource.AddNew
                        evRow = drv.Row
                        If res = Windows.Forms.DialogResult.OK Then
                            evRow.OnceDate = d
                            ' The dialog's time of day is combined with each row's own date so
                            ' every day in the range fires at the same hour and minute.
                            evRow.Time = New Date(d.Year, d.Month, d.Day, eventsInputForm.EventsTime.Hours, eventsInputForm.EventsTime.Minutes, 0)
                            evRow.Action = [Enum].GetName(GetType(EventType), eventsInputForm.EventType)
                            evRow.Hours = eventsInputForm.Hours
                            evRow.Minutes = eventsInputForm.Minutes
                            evRow.Information = eventsInputForm.EventsInfo
                            evRow.Arguments = eventsInputForm.Arguments
                            evRow.Attain = eventsInputForm.Verb
                        Else
                            evRow.OnceDate = d
                            ' Without dialog input, the time is the day itself, so the event
                            ' starts at midnight of that day.
                            evRow.Time = d
                        End If
                        d = d.AddDays(1)
                        If selectedId = -1 Then
                            ' Only the first added row is remembered, so the grid ends up
                            ' positioned at the earliest day of the range.
                            selectedId = evRow.Id
                        End If
                        _coloredEvents.Add(New ScheduledEvent(evRow.Id, ViewTypes.Add))
                    End While
                Else
                    Dim drv As DataRowView = Me.EventsTBBindingSource.AddNew
                    Dim evRow As ClockDBDataSet.EventsTBRow = drv.Row
                    evRow.OnceDate = Me.SelectionRange.Start
                    evRow.Time = Me.SelectionRange.Start
                    selectedId = evRow.Id
                    _coloredEvents.Add(New ScheduledEvent(selectedId, ViewTypes.Add))
                End If
                ' Commits any edit the grid started for the added rows before the binding position
                ' is moved.
                Me.Validate()
                If Me.EventsTBBindingSource.Count > 1 Then
                    'Refresh binding source.
                    Me.EventsTBBindingSource.EndEdit()
                    ' Moving to -1 and back forces the binding source to leave and re-enter the
                    ' row, so the grid refreshes and selects the first added row.
                    Me.EventsTBBindingSource.Position = -1
                    Me.EventsTBBindingSource.Position = Me.EventsTBBindingSource.Find("Id", selectedId)
                End If
            Case ViewTypes.ViewOrEdit
                Dim item As ClockDBDataSet.EventsTBRow
                ' Every supplied row is colored yellow, while only the first one becomes the
                ' current row.
                For Each item In _selectedEvents
                    _coloredEvents.Add(New ScheduledEvent(item.Id, ViewTypes.ViewOrEdit))
                    If selectedId = -1 Then
                        selectedId = item.Id
                    End If
                Next
                Me.EventsTBBindingSource.Position = EventsTBBindingSource.Find("Id", selectedId)
        End Select

    End Sub

    Private Sub EventsTBBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EventsTBBindingNavigatorSaveItem.Click

        ' The flag is cleared first so only an error raised by this save's Validate call can block
        ' the update.
        _dataError = False

        Me.Validate()

        ' When DataError fired, nothing is written and the grid keeps the bad cell selected for
        ' the user to correct.
        If Not _dataError Then

            Me.EventsTBBindingSource.EndEdit()
            Me.EventsTBTableAdapter.Update(Me.ClockDBDataSet.EventsTB)
            ClockForm.FillDataSet()

        End If

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click

        ' The new row's Id is read straight after AddNew so it can be colored green before the
        ' user types anything.
        Dim drv As DataRowView = Me.EventsTBBindingSource.AddNew
        Dim evRow As ClockDBDataSet.EventsTBRow = drv.Row

        _coloredEvents.Add(New ScheduledEvent(evRow.Id, ViewTypes.Add))
        ' Switching the view to Add marks this session as adding rows, even if the form was opened
        ' for another view.
        _view = ViewTypes.Add
        ' As in Load, leaving and re-entering the position refreshes the grid onto the new row
        ' when other rows already exist.
        If Me.EventsTBBindingSource.Count > 1 Then
            'Refresh binding source.
            Me.EventsTBBindingSource.EndEdit()
            Me.EventsTBBindingSource.Position = -1
            Me.EventsTBBindingSource.Position = Me.EventsTBBindingSource.Find("Id", evRow.Id)
        End If
        Me.Validate()

    End Sub

    Private Sub EventsTBDataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles EventsTBDataGridView.CellFormatting

        ' Get the row of the formatted cell.
        Dim drv As DataRowView = Me.EventsTBBindingSource.List.Item(e.RowIndex)
        ' The bound list and the grid share row order, so the same index reaches both the data row
        ' and its grid cell.
        Dim evRow As ClockDBDataSet.EventsTBRow = drv.Row
        Dim cell As DataGridViewCell = EventsTBDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Cells being edited keep their normal color so the edit box stays readable.
        Dim notInEditOrReadOnly As Boolean = Not cell.IsInEditMode
        If (cell.OwningColumn.Name = "DateColumn") Then
            ' Data range column cant be edited because the assignment rules are different according to the event type. 
            notInEditOrReadOnly = cell.ReadOnly Or notInEditOrReadOnly
        End If
        ' Read-only date cells count as not editable and are tinted too, whatever their edit
        ' state.
        If notInEditOrReadOnly Then
            Dim ev As ScheduledEvent = _coloredEvents.GetEvent(evRow.Id)
            If Not (ev Is Nothing) Then
                ' Green marks added rows, yellow rows opened for viewing or editing, and orange
                ' the alarming row; rows not in the collection keep the grid's default style.
                If ev.ViewType = ViewTypes.Add Then
                    e.CellStyle.BackColor = Color.LightGreen
                End If
                If ev.ViewType = ViewTypes.ViewOrEdit Then
                    e.CellStyle.BackColor = Color.Yellow
                End If
                If ev.ViewType = ViewTypes.Alarming Then
                    e.CellStyle.BackColor = Color.Orange
                End If
            End If
        End If

    End Sub

    Private Sub EventsTBDataGridView_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles EventsTBDataGridView.CellMouseClick

        ' Header clicks (row index -1) and other mouse buttons are ignored, and disabled button
        ' cells do nothing when clicked.
        If e.RowIndex <> -1 AndAlso e.Button = MouseButtons.Left Then
            Dim row As DataGridViewRow = EventsTBDataGridView.Rows(e.RowIndex)
            Dim cell As DataGridViewCell = row.Cells(e.ColumnIndex)
            If cell.GetType Is GetType(DataGridViewDisableButtonCell) Then
                Dim buttonCell As DataGridViewDisableButtonCell = cell
                If buttonCell.Enabled Then
                    Dim columnName As String = buttonCell.OwningColumn.Name
                    If columnName = "InformationButtonColumn" Then
                        ' A single file is picked for the information cell; changing it then
                        ' clears the arguments and verb through CellValueChanged.
                        OpenFileDialog1.Multiselect = False
                        ' That launches the openfiledialog and prompts user.
                        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            row.Cells("InformationColumn").Value = OpenFileDialog1.FileName
                        End If
                    ElseIf columnName = "ArgumentsButtonColumn" Then
                        ' Get command-line arguments.
                        OpenFileDialog1.Multiselect = True
                        ' That launches the openfiledialog and prompts user.
                        If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            Dim s As New StringBuilder
                            ' Arguments already in the cell are kept, and newly picked files are
                            ' appended after them.
                            If row.Cells("ArgumentsColumn").Value IsNot DBNull.Value Then
                                s.Append(CType(row.Cells("ArgumentsColumn").Value, String))
                            End If
                            Dim fileName As String
                            For Each fileName In OpenFileDialog1.FileNames
                                ' Each file name is quoted and separated by one space; picking
                                ' a.txt and b.txt into an empty cell gives "a.txt" "b.txt" with
                                ' quotes around each name.
                                If s.Length = 0 Then
                                    s.Append("""" & fileName & """")
                                Else
                                    s.Append(" """ & fileName & """")
                                End If
                            Next
                            row.Cells("ArgumentsColumn").Value = s.ToString.Trim
                        End If
                    ElseIf columnName = "AttainButtonColumn" Then
                        ' Call 'AttainForm
                        If row.Cells("InformationColumn").Value IsNot DBNull.Value Then
                            Dim verbDialog As New AttainForm
                            verbDialog.FilePath = CType(row.Cells("InformationColumn").Value, String)
                            verbDialog.Verb = CType(row.Cells("AttainColumn").Value, String)
                            If verbDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                row.Cells("AttainColumn").Value = verbDialog.Verb
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub EventsTBDataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EventsTBDataGridView.CellValueChanged

        If e.RowIndex <> -1 Then
            Select Case EventsTBDataGridView.Columns(e.ColumnIndex).Name
                ' Editing any scheduling value turns the event back on, so a deactivated event
                ' fires again once its timing is changed.
                Case "AlarmColumn", "DateColumn", "TimeColumn", "HoursColumn", "MinutesColumn"
                    ' Activates the row.
                    Dim drv As DataRowView = Me.EventsTBBindingSource.List.Item(e.RowIndex)
                    Dim evRow As ClockDBDataSet.EventsTBRow = drv.Row

                    evRow.Active = True
                Case "ActionColumn"
                    ' Reset information and arguments cells.
                    Dim row As DataGridViewRow = EventsTBDataGridView.Rows(e.RowIndex)
                    ' A new action makes the old file, arguments and verb meaningless; setting
                    ' InformationColumn here raises this handler again, which clears the same two
                    ' cells once more.
                    row.Cells("InformationColumn").Value = String.Empty
                    row.Cells("ArgumentsColumn").Value = String.Empty
                    row.Cells("AttainColumn").Value = String.Empty
                Case "InformationColumn"
                    ' Reset arguments cell.
                    Dim row As DataGridViewRow = EventsTBDataGridView.Rows(e.RowIndex)
                    row.Cells("ArgumentsColumn").Value = String.Empty
                    row.Cells("AttainColumn").Value = String.Empty
            End Select
        End If

    End Sub

    Private Sub EventsTBDataGridView_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EventsTBDataGridView.CurrentCellDirtyStateChanged
        If EventsTBDataGridView.IsCurrentCellDirty Then
            ' Committing at once makes combo box and check box changes raise CellValueChanged
            ' immediately instead of waiting until the cell is left.
            EventsTBDataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub EventsTBDataGridView_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles EventsTBDataGridView.RowPrePaint

        Dim row As DataGridViewRow = EventsTBDataGridView.Rows(e.RowIndex)
        Dim eventAction As String = CType(row.Cells("ActionColumn").Value, String)
        Dim information As String = String.Empty

        ' Dates can only be edited for one-time alarms, since other alarm types ignore the date.
        row.Cells("DateColumn").ReadOnly = CType(row.Cells("AlarmColumn").Value, String) <> "Once"
        ' That is for OnAlarm option.
        row.Cells("TimeColumn").ReadOnly = CType(row.Cells("AlarmColumn").Value, String) = "AfterStart"
        ' Enable information button only if Action <> DisplayNotify.
        CType(row.Cells("InformationButtonColumn"), DataGridViewDisableButtonCell).Enabled = eventAction <> "Notify"
        If row.Cells("InformationColumn").Value IsNot DBNull.Value Then
            information = CType(row.Cells("InformationColumn").Value, String)
        End If
        ' Enable argument cell only if information cell is not empty.
        row.Cells("ArgumentsColumn").ReadOnly = (information = String.Empty OrElse Not CType(row.Cells("InformationButtonColumn"), DataGridViewDisableButtonCell).Enabled)
        ' It is preferred to consider operation is made while execute the file rather than open or play or view.
        If eventAction <> "Notify" Then
            Try
                ' ProcessStartInfo lists the shell verbs registered for the file's extension; an
                ' empty list means the file type has no handler.
                Dim pi As ProcessStartInfo = New ProcessStartInfo(information)
                ' Verb is zero if the file extension is unsupported.
                If pi.Verbs.Length > 0 Then
                    ' Executable file.
                    CType(row.Cells("ArgumentsButtonColumn"), DataGridViewDisableButtonCell).Enabled = information.EndsWith(".exe", StringComparison.OrdinalIgnoreCase)
                    CType(row.Cells("AttainButtonColumn"), DataGridViewDisableButtonCell).Enabled = True
                    ' Returning here leaves the IGotIt button visibility as it was for this row.
                    Return
                End If
            Catch ex As Exception
                ' Cannot create file information (File path is too long for example)
            End Try
        End If
        ' Disable argument and attain button.
        CType(row.Cells("ArgumentsButtonColumn"), DataGridViewDisableButtonCell).Enabled = False
        CType(row.Cells("AttainButtonColumn"), DataGridViewDisableButtonCell).Enabled = False
        ' Set IGotIt button visibility.
        If EventsTBDataGridView.SelectedCells.Count > 0 Then
            Dim drv As DataRowView = Me.EventsTBBindingSource.Current
            Dim evRow As ClockDBDataSet.EventsTBRow = drv.Row
            ' The button appears only when the current row is the event ClockForm reports as
            ' alarming, and the separator follows it.
            IGotItButton.Visible = ClockForm.AlarmingId = evRow.Id
            Me.ToolStripSeparator2.Visible = Me.IGotItButton.Visible
        End If

    End Sub

    ''' <summary>
    ''' Catches data errors in a DataGridView control.
    ''' </summary>
    Private Sub EventsTBDataGridView_DataError(ByVal sender As Object, ByVal e As Windows.Forms.DataGridViewDataErrorEventArgs) Handles EventsTBDataGridView.DataError

        MessageBox.Show(e.Exception.Message, "Data Entery Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' The faulty cell is selected so the user sees which value was rejected.
        EventsTBDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True

        ' Sets the flag.
        _dataError = True

    End Sub

    Private Sub EditingViewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditingViewButton.Click
        ' The caption names the mode the button switches to, so a caption of "Advanced" turns
        ' advanced mode on and "Basic" turns it off.
        Me.Advanced = Me.EditingViewButton.Text = "Advanced"
    End Sub

    Private Sub IGotItButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGotItButton.Click
        Dim drv As DataRowView = Me.EventsTBBindingSource.Current
        Dim evRow As ClockDBDataSet.EventsTBRow = drv.Row
        ' The stored alarm name is turned back into its enum member; Enum.Parse throws if the text
        ' is not a member name.
        Dim alarm As AlarmType = CType([Enum].Parse(GetType(AlarmType), evRow.Alarm), AlarmType)
        Me.IGotItButton.Visible = False
        Me.ToolStripSeparator2.Visible = Me.IGotItButton.Visible
        ' Clearing ClockForm's alarming Id stops the alarm there before the row changes.
        ClockForm.AlarmingId = -1
        ' A one-time event is finished once acknowledged and is deleted; repeating events are only
        ' deactivated so they can be turned on again by editing.
        If alarm = AlarmType.Once Then
            drv.Delete()
        Else
            evRow.Active = False
        End If
        ' The change is committed and saved at once, then ClockForm reloads so its schedule
        ' matches the database.
        Me.Validate()
        Me.EventsTBBindingSource.EndEdit()
        Me.EventsTBTableAdapter.Update(Me.ClockDBDataSet.EventsTB)
        ClockForm.FillDataSet()
    End Sub

End Class
