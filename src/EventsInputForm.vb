' A dialog that collects an event's type, time of day, hour and minute values, a note or target
' path, command-line arguments and a shell verb, and exposes each through a read-only property.
' Load fills the hour and minute lists, sets the time picker and binds the type list to the
' EventType values. Picking the Execute type enables file selection, and each change to the note
' text re-queries the path's verbs to decide which argument and verb controls are usable. OK
' refuses over-long arguments by keeping the dialog open.
Imports System.Text

Public Class EventsInputForm

    Public ReadOnly Property EventType() As EventType
        Get
            Return CType(EventsTypeComboBox.SelectedItem, EventType)
        End Get
    End Property
    Public ReadOnly Property EventsTime() As TimeSpan
        Get
            Dim myDateTime As DateTime = EventsTimeDateTimePicker.Value
            ' Keeps only hour and minute, dropping date and seconds, so a picker value of 14:37:52
            ' becomes 14:37:00.
            Return New TimeSpan(myDateTime.Hour, myDateTime.Minute, 0)
        End Get
    End Property
    Public ReadOnly Property Hours() As Short
        Get
            ' Items are Int16 values added in Load, so the conversion matches the stored type.
            Return CShort(HoursComboBox.SelectedItem)
        End Get
    End Property
    Public ReadOnly Property Minutes() As Short
        Get
            Return CShort(MinutesComboBox.SelectedItem)
        End Get
    End Property
    Public ReadOnly Property EventsInfo() As String
        Get
            Return RemindingNoteTextBox.Text
        End Get
    End Property
    Public ReadOnly Property Arguments() As String
        Get
            Return ArgumentsTextBox.Text
        End Get
    End Property
    Public ReadOnly Property Verb() As String
        Get
            ' Both "no selection" (index -1) and the leading blank entry added in
            ' RemindingNoteTextBox_TextChanged come back as an empty string.
            If VerbsComboBox.SelectedItem IsNot Nothing Then
                Return CStr(VerbsComboBox.SelectedItem)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Private Sub EventsInputForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EventsTimeDateTimePicker.Format = DateTimePickerFormat.Custom
        EventsTimeDateTimePicker.CustomFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern
        ' Date truncates to midnight, so the picker starts at 00:00 on the clock's current day.
        EventsTimeDateTimePicker.Value = ClockForm.Clock1.Value.Date

        Dim i As Int16
        For i = 0 To 23
            HoursComboBox.Items.Add(i)
        Next i
        HoursComboBox.SelectedIndex = 0

        For i = 0 To 59
            MinutesComboBox.Items.Add(i)
        Next i
        MinutesComboBox.SelectedIndex = 0

        ' Setting DataSource selects the first enum value, and SelectedIndexChanged then sets up
        ' the controls for that type.
        EventsTypeComboBox.DataSource = [Enum].GetValues(GetType(EventType))
    End Sub

    Private Sub EventsTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EventsTypeComboBox.SelectedIndexChanged
        RemindingNoteTextBox.Clear()
        FileSelectButton.Enabled = (DirectCast(EventsTypeComboBox.SelectedItem, EventType) = EventType.Execute)
        ' The note box was just cleared, so this is False here; the argument controls wait until a
        ' path is entered and RemindingNoteTextBox_TextChanged re-evaluates them.
        ArgumentsSelectButton.Enabled = FileSelectButton.Enabled AndAlso RemindingNoteTextBox.Text <> String.Empty
        ArgumentsTextBox.Enabled = ArgumentsSelectButton.Enabled
        ArgumentsTextBox.Clear()
        VerbsComboBox.SelectedIndex = -1
        VerbsComboBox.Enabled = ArgumentsSelectButton.Enabled
        If FileSelectButton.Enabled Then
            EventInfoGroupBox.Text = "File Path / Web Address:"
        Else
            EventInfoGroupBox.Text = "Reminding Note:"
        End If
    End Sub

    Private Sub FileSelectButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileSelectButton.Click
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.FileName = String.Empty
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            RemindingNoteTextBox.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub ArgumentsSelectButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArgumentsSelectButton.Click
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.FileName = String.Empty
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Dim argbuilder As New StringBuilder
            argbuilder.Append(ArgumentsTextBox.Text)
            For Each filename As String In OpenFileDialog1.FileNames
                If argbuilder.Length = 0 Then
                    ' Each name is quoted and space-separated, appended to any existing text:
                    ' picking a.exe and b.txt into an empty box gives "a.exe" "b.txt".
                    argbuilder.Append("""" & filename & """")
                Else
                    argbuilder.Append(" """ & filename & """")
                End If
            Next filename
            ArgumentsTextBox.Text = argbuilder.ToString
        End If
    End Sub

    Private Sub RemindingNoteTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemindingNoteTextBox.TextChanged
        ArgumentsTextBox.Enabled = RemindingNoteTextBox.Text <> String.Empty AndAlso FileSelectButton.Enabled
        ArgumentsTextBox.Clear()

        ' The ProcessStartInfo is built only to read the verbs registered for this path; it is
        ' never started here.
        Dim MyProcessStartInfo As New ProcessStartInfo(RemindingNoteTextBox.Text)

        Dim verbs As String() = New String() {}
        Try
            ' An ArgumentException from Verbs leaves the array empty, which disables the verb and
            ' argument controls below.
            verbs = MyProcessStartInfo.Verbs
        Catch ex As ArgumentException
        End Try

        VerbsComboBox.Items.Clear()
        If verbs.Length > 0 AndAlso FileSelectButton.Enabled Then
            ' Arguments can be picked only for paths ending in .exe, compared without regard to
            ' case.
            ArgumentsSelectButton.Enabled = RemindingNoteTextBox.Text.EndsWith(".exe", StringComparison.OrdinalIgnoreCase)
            ' The blank first entry, selected at index 0, makes "no verb" the default choice.
            VerbsComboBox.Items.Add(String.Empty)
            For Each item As String In verbs
                VerbsComboBox.Items.Add(item)
            Next item
            VerbsComboBox.Enabled = True
            VerbsComboBox.SelectedIndex = 0
        Else
            ArgumentsSelectButton.Enabled = False
            VerbsComboBox.Enabled = False
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ArgumentsTextBox.TextLength > ArgumentsTextBox.MaxLength Then
            MessageBox.Show("Arguments must be no more than 2003 characters!", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Setting None keeps the dialog open despite OK_Button's OK result. MaxLength only
            ' stops typing, while ArgumentsSelectButton can set longer text.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub
End Class
