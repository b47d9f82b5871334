''' <summary>
''' A column whose cells are edited with a DateTimePicker in the cell style's format.
''' </summary>
Public Class DataGridViewDateTimeColumn
    Inherits DataGridViewColumn

    ''' <summary>
    ''' Copied to the editing picker each time a cell in this column begins editing, so a change
    ''' takes effect at the next edit, not during one in progress.
    ''' </summary>
    Public Property ShowUpDown As Boolean

    Public Sub New()
        ' The cell given here becomes the column's cell template, so cells created for this column
        ' are DataGridViewDateTimeCell instances.
        MyBase.New(New DataGridViewDateTimeCell())
    End Sub

End Class

''' <summary>
''' Values are stored as DateTime and edited through DataGridViewDateTimeEditingControl, while
''' display outside editing stays the text box cell's formatted text.
''' </summary>
Public Class DataGridViewDateTimeCell
    Inherits DataGridViewTextBoxCell

    ''' <summary>
    ''' The cast relies on the grid's EditingControl being the type that EditType names; any other
    ''' control there throws InvalidCastException.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' No MyBase call: under Mono the text box cell would put its own text box in place of the picker.
        Dim ctl As DataGridViewDateTimeEditingControl = CType(DataGridView.EditingControl, DataGridViewDateTimeEditingControl)
        ' "d" edits the date, "t" the hour and minute.
        If dataGridViewCellStyle.Format = "t" Then
            ctl.Format = DateTimePickerFormat.Custom
            ' The culture's short time pattern makes the picker show hour and minute as the
            ' current culture writes them.
            ctl.CustomFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern
        Else
            ' Every format other than "t", including "d" and an empty one, gives the short date
            ' picker.
            ctl.Format = DateTimePickerFormat.Short
        End If
        ' The owning column must be a DataGridViewDateTimeColumn, or this cast throws.
        ctl.ShowUpDown = CType(Me.OwningColumn, DataGridViewDateTimeColumn).ShowUpDown
        ' An empty cell, Nothing or DBNull, starts the picker at DefaultNewRowValue, which is the
        ' current time; any other value must convert to DateTime.
        If Me.Value Is Nothing OrElse Me.Value Is DBNull.Value Then
            ctl.Value = CType(Me.DefaultNewRowValue, DateTime)
        Else
            ctl.Value = CType(Me.Value, DateTime)
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            ' The grid creates and hosts a control of this type when a cell of this class starts
            ' editing.
            Return GetType(DataGridViewDateTimeEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(DateTime)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' Read anew on each call, so each new row or empty cell starts at the moment it is
            ' asked for, not at a fixed time.
            Return DateTime.Now
        End Get
    End Property

End Class

Public Class DataGridViewDateTimeEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private _dataGridView As DataGridView
    Private _valueChanged As Boolean
    Private _rowIndex As Integer

    ''' <summary>
    ''' The picker's value as text that parses back to the same date and time.
    ''' </summary>
    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' ToString and DateTime.Parse in the setter both use the current culture, so the text
            ' round-trips as long as the culture stays the same.
            Return Me.Value.ToString()
        End Get
        Set(ByVal value As Object)
            ' A non-string value is ignored and the picker keeps its value; a string that does not
            ' parse makes DateTime.Parse throw FormatException.
            If TypeOf value Is String Then
                Me.Value = DateTime.Parse(CType(value, String))
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        ' The error context is ignored, so every context gets the same text.
        Return Me.EditingControlFormattedValue
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' Only the font is taken from the cell style; colours and alignment are not applied to the
        ' picker.
        Me.Font = dataGridViewCellStyle.Font
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return _rowIndex
        End Get
        Set(ByVal value As Integer)
            _rowIndex = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' The picker keeps the keys that move within it or change its value.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                ' Masking with Keys.KeyCode removes the modifiers, so Shift+Left or Ctrl+Home also
                ' stay with the picker.
                Return True
            Case Else
                ' Any other key goes to the picker only when the grid does not want it.
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' False means the grid does not move or resize the picker when its value changes.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return _dataGridView
        End Get
        Set(ByVal value As DataGridView)
            _dataGridView = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return _valueChanged
        End Get
        Set(ByVal value As Boolean)
            _valueChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Tells the grid that the cell has changed.
        _valueChanged = True
        ' Under Mono the grid is set only after the cell has set the picker up.
        If Me.EditingControlDataGridView IsNot Nothing Then
            ' Marking the current cell dirty lets the grid commit the picker's value when the edit
            ' ends.
            Me.EditingControlDataGridView.NotifyCurrentCellDirty(True)
        End If
        MyBase.OnValueChanged(eventargs)
    End Sub

End Class
