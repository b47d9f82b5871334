' Shows the current time and daylight saving details for a time zone picked from the system's
' zones, sorted by base UTC offset. Load binds the sorted zones to the combo box and selects the
' local zone. Each selection change stores the zone in _tzi, repaints the clock panel and rebuilds
' the text report. A DigitalClock drawn on Panel1 is set from _tzi at load and on every Timer1
' tick, so _tzi must already hold a zone before Load converts the time.
Imports System.Globalization
Imports System.Text

Public Class TimeZoneForm

    Private WithEvents _dClock As DigitalClock
    ''' <summary>
    ''' Zone currently selected, which every report and clock update reads.
    ''' </summary>
    Private _tzi As TimeZoneInfo
    ''' <summary>
    ''' Names TransitionTime.Week values 1 to 5 for the report, so a Week of 2 prints as "Second".
    ''' </summary>
    Private Enum Ordinal
        First = 1
        Second = 2
        Third = 3
        Fourth = 4
        Fifth = 5
    End Enum

    Private Sub SetTimeZone()
        _tzi = CType(TimeZonesComboBox.SelectedItem, TimeZoneInfo)
        Panel1.Refresh()
        ShowInfo(_tzi)
    End Sub

    ''' <summary>
    ''' Callers pass _tzi, so the offset lines read from the field and the rule lines read from the
    ''' parameter both describe the same zone.
    ''' </summary>
    Private Sub ShowInfo(ByVal timeZone As TimeZoneInfo)
        Dim sb As New StringBuilder
        Dim delimiter As String = CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator
        Dim adjustmentRules As TimeZoneInfo.AdjustmentRule() = timeZone.GetAdjustmentRules()

        sb.AppendFormat("Current UTC Offset: {0} ", _tzi.GetUtcOffset(Date.UtcNow).ToString)
        sb.AppendLine()

        sb.AppendFormat("Daylight Saving Time: {0} ", _tzi.IsDaylightSavingTime(Date.UtcNow).ToString(CultureInfo.InvariantCulture))
        sb.AppendLine()

        sb.AppendFormat("Supports Daylight Saving Time: {0} ", _tzi.SupportsDaylightSavingTime.ToString(CultureInfo.InvariantCulture))
        sb.AppendLine()
        sb.AppendLine()

        If adjustmentRules.Length = 0 Then
            sb.AppendFormat("{0} has no adjustment rules", timeZone.StandardName)
            sb.AppendLine()
        Else
            Dim multipleRules As Boolean = False
            Dim ruleNumber As Integer = 0
            Dim indent As String = ""
            sb.AppendFormat("{0} Adjustment rules", timeZone.StandardName)
            ' Numbered headers and the extra indent appear only when there are several rules, so a
            ' single rule prints without "#1".
            If adjustmentRules.Length > 1 Then
                multipleRules = True
                indent = "   "
            End If
            Dim daylightStart As TimeZoneInfo.TransitionTime
            Dim daylightEnd As TimeZoneInfo.TransitionTime
            For Each adjustmentRule As TimeZoneInfo.AdjustmentRule In adjustmentRules
                If multipleRules Then
                    sb.AppendLine()
                    sb.AppendLine()
                    sb.AppendFormat("   Adjustment rule #{0}", (ruleNumber + 1))
                    ruleNumber += 1
                End If
                sb.AppendLine()
                sb.AppendFormat("{0}   Start Date: {1:D}", indent, adjustmentRule.DateStart)
                sb.AppendLine()
                sb.AppendFormat("{0}   End Date: {1:D}", indent, adjustmentRule.DateEnd)
                sb.AppendLine()
                ' Builds hours, separator and two-digit minutes: a delta of 1:30 with ":" as the
                ' culture's separator gives "1:30 hours", and 5 minutes pads to "05".
                sb.AppendFormat(CultureInfo.InvariantCulture, "{0}   Time Change: {1}{2}{3:D2} hours", indent, adjustmentRule.DaylightDelta.Hours, delimiter, adjustmentRule.DaylightDelta.Minutes)

                daylightStart = adjustmentRule.DaylightTransitionStart
                sb.AppendLine()
                sb.AppendFormat("{0}   Annual Start: ", indent)
                ' Fixed-date rules use Month and Day, for example "On March 8". Floating rules use
                ' DayOfWeek and Week, for example "Every Sunday of the Second Week of March".
                If daylightStart.IsFixedDateRule Then
                    sb.AppendFormat("On {0} {1} at {2:t}", MonthName(daylightStart.Month), daylightStart.Day, daylightStart.TimeOfDay)
                Else
                    sb.AppendFormat(CultureInfo.CurrentCulture, "Every {0} of the {1} Week of {2} at {3:t}", daylightStart.DayOfWeek.ToString, CType(daylightStart.Week, Ordinal).ToString, MonthName(daylightStart.Month), daylightStart.TimeOfDay)
                End If

                daylightEnd = adjustmentRule.DaylightTransitionEnd
                sb.AppendLine()
                sb.AppendFormat("{0}   Annual End: ", indent)
                If daylightEnd.IsFixedDateRule Then
                    sb.AppendFormat("On {0} {1} at {2:t}", MonthName(daylightEnd.Month), daylightEnd.Day, daylightEnd.TimeOfDay)
                Else
                    sb.AppendFormat(CultureInfo.CurrentCulture, "Every {0} of the {1} Week of {2} at {3:t}", daylightEnd.DayOfWeek.ToString, CType(daylightEnd.Week, Ordinal).ToString, MonthName(daylightEnd.Month), daylightEnd.TimeOfDay)
                End If

            Next adjustmentRule
        End If

        TimeZoneTextBox.Text = sb.ToString
    End Sub

    ''' <summary>
    ''' Matches by Id rather than by reference, because TimeZoneInfo.Local need not be the same
    ''' instance as the list item. If no Id matches, the selection stays unchanged.
    ''' </summary>
    Private Sub SelectTimeZone(ByVal tzInfo As TimeZoneInfo)
        For Each tz As TimeZoneInfo In TimeZonesComboBox.Items
            If tz.Id = tzInfo.Id Then
                TimeZonesComboBox.SelectedItem = tz
                Exit For
            End If
        Next
    End Sub

    Private Sub TimeZoneForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops ticks from updating the clock once the form has closed.
        Timer1.Enabled = False
    End Sub

    Private Sub TimeZoneForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim timeZones As TimeZoneInfo() = TimeZoneInfo.GetSystemTimeZones.ToArray()
        ' Sorts by base offset so the list runs from the westernmost to the easternmost zone.
        Array.Sort(timeZones, New TimeZoneComparer())

        'Populate controls
        TimeZonesComboBox.DataSource = timeZones
        SelectTimeZone(TimeZoneInfo.Local)

        'Create small clock
        _dClock = New DigitalClock(Panel1, My.Settings.DigitalTimeColor, New Point(10, 10), 20, 2, 0.5, TimeFormat.LongTime, New Font(Font.FontFamily, 7.5, FontStyle.Regular))

        'Show time
        _dClock.Value = TimeZoneInfo.ConvertTimeFromUtc(Date.UtcNow, _tzi)
        ' Widens the group box to the clock's right edge plus a 16-pixel margin and keeps its
        ' height.
        TimeGroupBox.Size = New Size(_dClock.Bounds.Right + 16, TimeGroupBox.Size.Height)
    End Sub

    Private Sub Timer1_Tick( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles Timer1.Tick
        'Get new time
        _dClock.Value = TimeZoneInfo.ConvertTimeFromUtc(Date.UtcNow, _tzi)
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including the ones made by SelectTimeZone.
    ''' </summary>
    Private Sub TimeZonesComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeZonesComboBox.SelectedIndexChanged
        SetTimeZone()
    End Sub

    Private Sub SystemTimeZoneButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SystemTimeZoneButton.Click
        SelectTimeZone(TimeZoneInfo.Local)
    End Sub
End Class

'Special comparer for sorting list
Public Class TimeZoneComparer
    Implements IComparer(Of TimeZoneInfo)

#Region " IComparer(Of TimeZoneInfo) Members "

    ''' <summary>
    ''' Orders zones by standard offset only, ignoring daylight saving, so UTC-05:00 sorts before
    ''' UTC+01:00. Zones that share an offset compare as equal, and Array.Sort may leave them in any
    ''' order.
    ''' </summary>
    Public Function Compare(ByVal x As TimeZoneInfo, ByVal y As TimeZoneInfo) As Integer Implements System.Collections.Generic.IComparer(Of TimeZoneInfo).Compare
        Return x.BaseUtcOffset.CompareTo(y.BaseUtcOffset)
    End Function

#End Region

End Class
