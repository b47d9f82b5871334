' Keeps the options dialog's editor controls, a live preview clock (Clock1) and a few backing
' fields in step, so that one property assignment both shows a setting and applies it to the
' preview. On load the dialog fills its combo boxes, sets spin-box ranges and then calls
' SetValues, which copies the main ClockForm's current settings in through these properties. The
' backing fields for the marker and symbol views, the brushes and the background font hold the
' state that the controls alone don't. The SymbolsView setter reapplies BigMarkersView because the
' Mix marker view depends on which symbols are visible.
Option Strict Off

Imports System.Globalization

Imports AnalogClock

Partial Public Class OptionsDialog
    Inherits System.Windows.Forms.Form

#Region " UI Forms "

    Public Property AlarmInterval() As TimeSpan
        Get
            ' Only the time-of-day part of the picker's date is returned, so the interval is
            ' always under one day.
            Return AlarmIntervalPicker.Value.TimeOfDay
        End Get
        Set(ByVal value As TimeSpan)
            Dim today = Date.Today
            ' Only the Hours and Minutes components are kept: days and seconds are dropped, so a
            ' TimeSpan of 1.02:30:45 shows as 02:30. The date is today's to give the picker a
            ' valid value.
            AlarmIntervalPicker.Value = New Date(today.Year, today.Month, today.Day, value.Hours, value.Minutes, 0)
        End Set
    End Property

    Public ReadOnly Property Link() As String
        Get
            Return _uri
        End Get
    End Property

#End Region

#Region " UI Clock "

#Region " Big Markers "

    Public Property BigMarkersView() As BigMarkerView
        Get
            Return _bigMarkersView
        End Get
        Set(ByVal value As BigMarkerView)
            _bigMarkersView = value
            ' The view is stored and shown in the combo box even when the markers are hidden, so a
            ' later call can reapply it.
            BigMarkersViewComboBox.SelectedItem = value

            ' While big markers are switched off, visibility is left alone; the early return skips
            ' only the per-marker update.
            If Me.BigMarkersVisibleCheckBox.Checked = False Then
                Return
            End If

            Select Case value
                Case BigMarkerView.All
                    For Each bigMarker In Clock1.BigMarkers
                        bigMarker.Visible = True
                    Next
                Case BigMarkerView.Cross
                    Dim remainder As Integer
                    For Each bigMarker In Clock1.BigMarkers
                        ' The angle is rounded to an integer and tested for a multiple of 90, so
                        ' markers at 0, 90, 180 and 270 stay visible; 120 leaves remainder 30 and
                        ' is hidden.
                        Math.DivRem(CInt(bigMarker.Angle), 90, remainder)
                        bigMarker.Visible = (remainder = 0)
                    Next
                Case BigMarkerView.TopOnly
                    For Each bigMarker In Clock1.BigMarkers
                        ' Exact equality: only a marker whose Angle is exactly 90 is shown.
                        bigMarker.Visible = (bigMarker.Angle = 90)
                    Next
                Case BigMarkerView.TopBottom
                    For Each bigMarker In Clock1.BigMarkers
                        bigMarker.Visible = (bigMarker.Angle = 90 OrElse bigMarker.Angle = 270)
                    Next
                Case BigMarkerView.Odds
                    Dim remainder As Integer
                    For Each bigMarker In Clock1.BigMarkers
                        ' Multiples of 60 (0, 60, 120, 180, 240, 300) are shown, six of the twelve
                        ' markers.
                        Math.DivRem(CInt(bigMarker.Angle), 60, remainder)
                        bigMarker.Visible = (remainder = 0)
                    Next
                Case BigMarkerView.Evens
                    For Each bigMarker In Clock1.BigMarkers
                        ' The six listed angles are the 30-degree positions left over from the
                        ' multiples-of-60 set in the case above.
                        bigMarker.Visible = (bigMarker.Angle = 30 OrElse bigMarker.Angle = 90 OrElse bigMarker.Angle = 150 _
                            OrElse bigMarker.Angle = 210 OrElse bigMarker.Angle = 270 OrElse bigMarker.Angle = 330)
                    Next
                Case BigMarkerView.Mix
                    ' Pairs markers and symbols by index 0 to 11, so both collections must hold at
                    ' least twelve entries. A marker is shown exactly where its symbol is hidden,
                    ' which is why symbol visibility must be settled first.
                    For i As Integer = 0 To 11
                        Dim bigMarker = Clock1.BigMarkers(i)
                        bigMarker.Visible = Not Clock1.Symbols(i).Visible
                    Next
            End Select
        End Set

    End Property

    Public Property ClockLocation() As Point
        Get
            Dim location As Point

            ' Convert.ToInt32 on a Decimal rounds to the nearest integer, with ties to even. The
            ' Int32 ranges set in Load make overflow impossible.
            location.X = Convert.ToInt32(Me.LocationXUpDown.Value)
            location.Y = Convert.ToInt32(Me.LocationYUpDown.Value)

            Return location

        End Get
        Set(ByVal value As Point)
            ' NumericUpDown rejects values outside Minimum..Maximum. Load widens both spin boxes
            ' to the full Int32 range, so any Point is accepted, including negative positions.
            LocationXUpDown.Value = value.X
            LocationYUpDown.Value = value.Y

        End Set
    End Property


#End Region

#Region " Background Image "


    ''' <summary>
    ''' Touches only the preview clock; nothing here reaches the main form.
    ''' </summary>
    Private Property ClockImage() As Image
        Get
            Return Clock1.BackgroundImage
        End Get
        Set(ByVal value As Image)
            Clock1.BackgroundImage = value
        End Set
    End Property

#End Region

#Region " Brushes "

    ''' <summary>
    ''' Each brush setter stores the choice, syncs its combo box and calls Refresh so the preview
    ''' repaints at once rather than on its next tick.
    ''' </summary>
    Public Property HandsDrawingBrush() As DrawingBrush
        Get
            Return _handsDrawingBrush
        End Get
        Set(ByVal value As DrawingBrush)
            _handsDrawingBrush = value
            HandsBrushComboBox.SelectedItem = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property MarkersDrawingBrush() As DrawingBrush
        Get
            Return _markersDrawingBrush
        End Get
        Set(ByVal value As DrawingBrush)
            _markersDrawingBrush = value
            MarkersBrushComboBox.SelectedItem = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property SymbolsDrawingBrush() As DrawingBrush
        Get
            Return _symbolsDrawingBrush
        End Get
        Set(ByVal value As DrawingBrush)
            _symbolsDrawingBrush = value
            SymbolsBrushComboBox.SelectedItem = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property CenterDrawingBrush() As DrawingBrush
        Get
            Return _centerDrawingBrush
        End Get
        Set(ByVal value As DrawingBrush)
            _centerDrawingBrush = value
            CenterBrushComboBox.SelectedItem = value
            Clock1.Refresh()
        End Set
    End Property

#End Region

#End Region

#Region " Size and Location "

    Public Property ClockSize() As Integer
        Get
            ' Width alone is enough because the setter always makes the clock square.
            Return Clock1.Size.Width
        End Get
        Set(ByVal value As Integer)
            ' Centres the clock in Panel1. For a 400x300 panel and size 200, the centre (200,150)
            ' minus half the size gives (100,50). For size 350 Y would be -25, so the clock is
            ' pinned at (1,1).
            Dim centeredLocation As Point
            ' Width / 2 is floating-point division. Under Option Strict Off the result is
            ' converted implicitly to Integer with banker's rounding, so a width of 301 gives 150.
            centeredLocation.X = Me.Panel1.Width / 2
            centeredLocation.Y = Me.Panel1.Height / 2

            Clock1.Size = New Size(value, value)
            centeredLocation.X -= Clock1.Size.Width / 2
            ' Width is used for Y as well, which holds because the size was just made square.
            centeredLocation.Y -= Clock1.Size.Width / 2

            If centeredLocation.X < 0 OrElse centeredLocation.Y < 0 Then
                centeredLocation.X = 1
                centeredLocation.Y = 1
            End If
            Clock1.Location = centeredLocation

            ' The Integer becomes label text through an implicit conversion allowed by Option
            ' Strict Off.
            Me.SizeLabel.Text = value
            ' The value must lie within the spin box's range, 10 up to the working-area height set
            ' in Load, or the assignment throws.
            Me.ClockSizeUpDown.Value = value

            ' Change according to size
            Me.SymbolsOffsetXUpDown.Maximum = Me.BackgroundTimeOffsetXUpDown.Maximum
            ' The range is symmetric about zero: the symbol offset can move as far left or up as
            ' right or down.
            Me.SymbolsOffsetXUpDown.Minimum = -Me.SymbolsOffsetXUpDown.Maximum
            Me.SymbolsOffsetYUpDown.Maximum = Me.SymbolsOffsetXUpDown.Maximum
            Me.SymbolsOffsetYUpDown.Minimum = -Me.SymbolsOffsetYUpDown.Maximum


        End Set
    End Property

#End Region

#Region " Background Time "


    Public Property BackgroundTimeFont() As Font
        Get
            Return _backgroundTimeFont
        End Get
        Set(ByVal value As Font)
            ' Refreshes only when the font actually changes; Equals compares the font's
            ' properties, so an equal new Font object causes no repaint.
            If _backgroundTimeFont Is Nothing OrElse Not _backgroundTimeFont.Equals(value) Then
                _backgroundTimeFont = value
                Clock1.Refresh()
            End If
            ' The caption is updated on every call. The value must not be Nothing, since its Name
            ' is read unconditionally.
            Me.BackgroundTimeFontButton.Text = value.Name
        End Set
    End Property

    Public Property BackgroundTimeOffset() As PointF
        Get
            Dim offset As PointF
            ' The spin boxes hold percentages of the clock radius, and the getter converts them to
            ' pixels: 25 with radius 120 gives 30.
            Dim radius As Single = Clock1.Radius

            offset.X = Decimal.Divide(Me.BackgroundTimeOffsetXUpDown.Value, 100) * radius
            offset.Y = Decimal.Divide(Me.BackgroundTimeOffsetYUpDown.Value, 100) * radius

            Return offset
        End Get
        Set(ByVal value As PointF)
            Dim radius As Single = Clock1.Radius

            ' This is the reverse of the getter: 30 * 100 / 120 = 25. Only the percentage is kept,
            ' so after a size change the same offset scales with the new radius. The radius must
            ' be nonzero.
            Me.BackgroundTimeOffsetXUpDown.Value = value.X * 100 / radius
            Me.BackgroundTimeOffsetYUpDown.Value = value.Y * 100 / radius

            Clock1.Refresh()
        End Set
    End Property

#End Region

#Region " Symbols "

    Public Property SymbolsFont() As Font
        Get
            ' Reads the first symbol only, relying on the setter giving every symbol the same
            ' font. The call throws if Symbols is empty.
            Return Clock1.Symbols(0).Font
        End Get
        Set(ByVal value As Font)
            For Each symbol In Clock1.Symbols
                symbol.Font = value
            Next
            Me.SymbolsFontButton.Text = value.Name
        End Set
    End Property

    Public Property SymbolsOffset() As Point
        Get
            Dim offset As Point

            ' The ranges of these spin boxes are set by the ClockSize setter, so ClockSize must be
            ' assigned before SymbolsOffset.
            offset.X = Convert.ToInt32(SymbolsOffsetXUpDown.Value)
            offset.Y = Convert.ToInt32(SymbolsOffsetYUpDown.Value)

            Return offset

        End Get
        Set(ByVal value As Point)
            SymbolsOffsetXUpDown.Value = value.X
            SymbolsOffsetYUpDown.Value = value.Y

            ' Every symbol gets the same offset.
            For Each symbol In Clock1.Symbols
                symbol.Offset = value
            Next
        End Set
    End Property


#Region "symbols views"
    Public Property SymbolsView() As SymbolView
        Get
            Return _symbolsView
        End Get
        Set(ByVal value As SymbolView)
            _symbolsView = value
            ' As with big markers, the view is recorded while symbols are hidden but not applied.
            If Me.SymbolsVisibleCheckBox.Checked = False Then
                Return
            End If

            ' Any value not listed here leaves each symbol's visibility as it was.
            Select Case value
                Case SymbolView.All
                    For Each symbol In Clock1.Symbols
                        symbol.Visible = True
                    Next
                Case SymbolView.Cross
                    Dim remainder As Integer
                    For Each symbol In Clock1.Symbols
                        Math.DivRem(CInt(symbol.Angle), 90, remainder)
                        symbol.Visible = (remainder = 0)
                    Next
                Case SymbolView.TopOnly
                    For Each symbol In Clock1.Symbols
                        symbol.Visible = (symbol.Angle = 90)
                    Next
                Case SymbolView.TopBottom
                    For Each symbol In Clock1.Symbols
                        symbol.Visible = (symbol.Angle = 90 OrElse symbol.Angle = 270)
                    Next
                Case SymbolView.Odds
                    Dim remainder As Integer
                    For Each symbol In Clock1.Symbols
                        Math.DivRem(CInt(symbol.Angle), 60, remainder)
                        symbol.Visible = (remainder = 0)
                    Next
                Case SymbolView.Evens
                    For Each symbol In Clock1.Symbols
                        symbol.Visible = (symbol.Angle = 30 OrElse symbol.Angle = 90 OrElse symbol.Angle = 150 _
                            OrElse symbol.Angle = 210 OrElse symbol.Angle = 270 OrElse symbol.Angle = 330)
                    Next
            End Select

            ' Re-runs the big-marker view so that Mix picks up the symbol visibility just
            ' computed. The call goes through the setter, so it also resyncs the marker combo box.
            BigMarkersView = Me._bigMarkersView

        End Set
    End Property
#End Region

#End Region

#Region " Highlight colors "

    Public Property CenterHighlightColor() As Color
        Get
            Return Me.CenterHighlightColorButton.BackColor
        End Get
        Set(ByVal value As Color)
            Me.CenterHighlightColorButton.BackColor = value
            ' Each highlight colour lives in two places. The button's BackColor is what the getter
            ' returns, and the preview part's Tag carries the colour on the clock.
            Clock1.CenterPoint.Tag = value
        End Set
    End Property

    Public Property HourHighlightColor() As Color
        Get
            Return Me.HourHighlightColorButton.BackColor
        End Get
        Set(ByVal value As Color)
            Me.HourHighlightColorButton.BackColor = value
            Clock1.HourHand.Tag = value
        End Set
    End Property


    Public Property MinuteHighlightColor() As Color
        Get
            Return Me.MinuteHighlightColorButton.BackColor
        End Get
        Set(ByVal value As Color)
            Me.MinuteHighlightColorButton.BackColor = value
            Clock1.MinuteHand.Tag = value
        End Set
    End Property

    Public Property SecondHighlightColor() As Color
        Get
            Return Me.SecondHighlightColorButton.BackColor
        End Get
        Set(ByVal value As Color)
            Me.SecondHighlightColorButton.BackColor = value
            Clock1.SecondHand.Tag = value
        End Set
    End Property

    Public Property BigMarkersHighlightColor() As Color
        Get
            Return Me.BigMarkersHighlightColorButton.BackColor
        End Get
        Set(ByVal value As Color)
            Me.BigMarkersHighlightColorButton.BackColor = value

            ' The single colour goes to every big marker's Tag.
            For Each bigMarker In Clock1.BigMarkers
                bigMarker.Tag = value
            Next
        End Set
    End Property

    Public Property SmallMarkersHighlightColor() As Color
        Get
            Return Me.SmallMarkersHighlightColorButton.BackColor
        End Get
        Set(ByVal value As Color)
            Me.SmallMarkersHighlightColorButton.BackColor = value

            ' The same is done for the small markers.
            For Each smallMarker In Clock1.SmallMarkers
                smallMarker.Tag = value
            Next
        End Set
    End Property

    Public Property SymbolsHighlightColor() As Color
        Get
            Return Me.SymbolsHighlightColorButton.BackColor
        End Get
        Set(ByVal value As Color)
            Me.SymbolsHighlightColorButton.BackColor = value

            ' The same is done for each symbol.
            For Each symbol In Clock1.Symbols
                symbol.Tag = value
            Next
        End Set
    End Property

#End Region

    Private Sub SetValues()
        ' My.Forms.ClockForm is the project's default instance of the main form; it is created if
        ' it doesn't exist yet.
        Dim mainForm = My.Forms.ClockForm

        Me.TopMostCheckBox.Checked = mainForm.AlwaysOnTop

        Me.AlarmInterval = mainForm.AlarmInterval

        ' ClockForm here is the default instance, the same form as mainForm.
        ImageComboBox.SelectedItem = ClockForm.ClockImageType

        Me.ClockImage = mainForm.ClockImage
        ' ClockSize runs early because it sets the symbol-offset ranges that SymbolsOffset later
        ' relies on.
        Me.ClockSize = mainForm.ClockSize
        Me.ClockLocation = mainForm.Location

        Me.ClockTransparencyUpDown.Value = mainForm.ClockTransparency

        Me.DigitalTimeColorButton.BackColor = My.Settings.DigitalTimeColor

        Me.HandsMotionComboBox.SelectedItem = mainForm.HandsMotion
        Me.HandsStyleComboBox.SelectedItem = mainForm.HandsStyle
        ' The main form keeps lengths and radii as fractions, while the spin boxes show
        ' percentages: 0.15 becomes 15. The same scaling recurs below.
        Me.HandsTailLengthUpDown.Value = CDec(mainForm.HandsTailLength) * 100

        Me.HandsDrawingBrush = mainForm.HandsDrawingBrush
        ' One stored mode value serves both gradient and hatch brushes and is cast to the matching
        ' enum. With a Solid brush the mode combo box is left unchanged.
        If Me.HandsDrawingBrush = DrawingBrush.Linear Then
            Me.HandsBrushModeComboBox.SelectedItem = CType(mainForm.HandsBrushMode, Drawing2D.LinearGradientMode)
        ElseIf Me.HandsDrawingBrush = DrawingBrush.Hatch Then
            Me.HandsBrushModeComboBox.SelectedItem = CType(mainForm.HandsBrushMode, Drawing2D.HatchStyle)
        End If
        Me.HourColorButton.BackColor = mainForm.HourColor
        Me.HourHighlightColor = mainForm.HourHighlightColor
        Me.HourWidthUpDown.Value = mainForm.HourWidth
        Me.HourLengthUpDown.Value = CDec(mainForm.HourLength) * 100

        Me.MinuteColorButton.BackColor = mainForm.MinuteColor
        Me.MinuteHighlightColor = mainForm.MinuteHighlightColor
        Me.MinuteWidthUpDown.Value = mainForm.MinuteWidth
        Me.MinuteLengthUpDown.Value = CDec(mainForm.MinuteLength) * 100

        Me.SecondColorButton.BackColor = mainForm.SecondColor
        Me.SecondHighlightColor = mainForm.SecondHighlightColor
        Me.SecondWidthUpDown.Value = mainForm.SecondWidth
        Me.SecondLengthUpDown.Value = CDec(mainForm.SecondLength) * 100
        Me.SecondHandVisibleCheckBox.Checked = mainForm.SecondHandVisible

        Me.CenterColorButton.BackColor = mainForm.CenterColor
        Me.CenterStyleComboBox.SelectedItem = mainForm.CenterStyle
        Me.CenterHighlightColor = mainForm.CenterHighlightColor
        Me.CenterRadiusUpDown.Value = CDec(mainForm.CenterRadius) * 100

        Me.CenterDrawingBrush = mainForm.CenterDrawingBrush
        If Me.CenterDrawingBrush = DrawingBrush.Linear Then
            Me.CenterBrushModeComboBox.SelectedItem = CType(mainForm.CenterBrushMode, Drawing2D.LinearGradientMode)
        ElseIf Me.CenterDrawingBrush = DrawingBrush.Hatch Then
            Me.CenterBrushModeComboBox.SelectedItem = CType(mainForm.CenterBrushMode, Drawing2D.HatchStyle)
        End If

        Me.MarkersDrawingBrush = mainForm.MarkersDrawingBrush
        If Me.MarkersDrawingBrush = DrawingBrush.Linear Then
            Me.MarkersBrushModeComboBox.SelectedItem = CType(mainForm.MarkersBrushMode, Drawing2D.LinearGradientMode)
        ElseIf Me.MarkersDrawingBrush = DrawingBrush.Hatch Then
            Me.MarkersBrushModeComboBox.SelectedItem = CType(mainForm.MarkersBrushMode, Drawing2D.HatchStyle)
        End If

        Me.BigMarkersColorButton.BackColor = mainForm.BigMarkersColor
        Me.BigMarkersHighlightColor = mainForm.BigMarkersHighlightColor
        Me.BigMarkersWidthUpDown.Value = mainForm.BigMarkersWidth
        Me.BigMarkersLengthUpDown.Value = CDec(mainForm.BigMarkersLength) * 100
        ' The visible flag is set before BigMarkersView so that the setter's early-return check
        ' sees the current state.
        Me.BigMarkersVisibleCheckBox.Checked = mainForm.BigMarkersVisible
        Me.BigMarkersRadiusUpDown.Value = CDec(mainForm.BigMarkersRadius) * 100
        Me.BigMarkersView = mainForm.BigMarkersView
        Me.BigMarkersStyleComboBox.SelectedItem = mainForm.BigMarkersStyle

        Me.SmallMarkersVisibleCheckBox.Checked = mainForm.SmallMarkersVisible
        Me.SmallMarkersColorButton.BackColor = mainForm.SmallMarkersColor
        Me.SmallMarkersHighlightColor = mainForm.SmallMarkersHighlightColor
        Me.SmallMarkersWidthUpDown.Value = mainForm.SmallMarkersWidth
        Me.SmallMarkersLengthUpDown.Value = CDec(mainForm.SmallMarkersLength) * 100
        Me.SmallMarkersRadiusUpDown.Value = CDec(mainForm.SmallMarkersRadius) * 100
        Me.SmallMarkersStyleComboBox.SelectedItem = mainForm.SmallMarkersStyle

        Me.BackgroundTimeCheckBox.Checked = mainForm.BackgroundTime
        Me.BackgroundTimeColorButton.BackColor = mainForm.BackgroundTimeColor
        Me.BackgroundTimeFont = mainForm.BackgroundTimeFont
        Me.BackgroundTimeOffset = mainForm.BackgroundTimeOffset

        Me.SymbolsFont = mainForm.SymbolsFont
        Me.SymbolsColorButton.BackColor = mainForm.SymbolsColor
        Me.SymbolsHighlightColor = mainForm.SymbolsHighlightColor
        Me.SymbolsRadiusUpDown.Value = CDec(mainForm.SymbolsRadius) * 100
        Me.SymbolsStyleComboBox.SelectedItem = mainForm.SymbolsStyle
        Me.SymbolsUpRightCheckBox.Checked = mainForm.SymbolsUpright
        ' Only the combo box is assigned here, not the SymbolsView property.
        Me.SymbolsViewComboBox.SelectedItem = mainForm.SymbolsView
        Me.SymbolsVisibleCheckBox.Checked = mainForm.SymbolsVisible
        Me.SymbolsOffset = mainForm.SymbolsOffset

        Me.SymbolsDrawingBrush = mainForm.SymbolsDrawingBrush
        If Me.SymbolsDrawingBrush = DrawingBrush.Linear Then
            Me.SymbolsBrushModeComboBox.SelectedItem = CType(mainForm.SymbolsBrushMode, Drawing2D.LinearGradientMode)
        ElseIf Me.SymbolsDrawingBrush = DrawingBrush.Hatch Then
            Me.SymbolsBrushModeComboBox.SelectedItem = CType(mainForm.SymbolsBrushMode, Drawing2D.HatchStyle)
        End If

        AgentsComboBox.SelectedItem = mainForm.Character
        ' The character controls are disabled when the main form supplies no characters.
        Me.AgentCharactersGroupBox.Enabled = AgentsComboBox.Items.Count > 0
        Me.TodayAgentTextBox.Text = My.Settings.TodayAgent
        Me.TimeAgentTextBox.Text = My.Settings.TimeAgent
        Me.OnceAgentTextBox.Text = My.Settings.OnceAgent
        Me.OthersAgentTextBox.Text = My.Settings.OthersAgent
        Me.InfoAgentTextBox.Text = My.Settings.InfoAgent

        ' Each hotkey label pairs a distinct numeric id, 100 to 108 used once each, with its saved
        ' key setting.
        Me.SayDateHkLabel.Hotkey = New Hotkey(100, My.Settings.HotkeySayTime)
        Me.AlwaysTopHkLabel.Hotkey = New Hotkey(101, My.Settings.HotkeyAlwaysOnTop)
        Me.ToFrontHkLabel.Hotkey = New Hotkey(108, My.Settings.HotkeyToFront)
        Me.SendBackHkLabel.Hotkey = New Hotkey(102, My.Settings.HotkeySendBack)
        Me.CalendarHkLabel.Hotkey = New Hotkey(103, My.Settings.HotkeyCalendar)
        Me.EventsHkLabel.Hotkey = New Hotkey(104, My.Settings.HotkeyEvents)
        Me.StopwatchHkLabel.Hotkey = New Hotkey(105, My.Settings.HotkeyStopwatch)
        Me.TimeZonesHkLabel.Hotkey = New Hotkey(106, My.Settings.HotkeyTimeZone)
        Me.OptionsHkLabel.Hotkey = New Hotkey(107, My.Settings.HotkeyOptions)

    End Sub

    Private Sub OptionsDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The picker format follows the current culture's time separator and uses the 24-hour HH,
        ' so an interval reads 02:30 and never as AM or PM.
        Dim timeSeparator As String = CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator

        Me.AlarmIntervalPicker.CustomFormat = "HH" + timeSeparator + "mm"
        Me.AlarmIntervalPicker.Format = DateTimePickerFormat.Custom

        ' Gives the preview the main clock's UTC offset, so both show the same time.
        Clock1.UtcOffset = My.Forms.ClockForm.Clock1.UtcOffset

        ' Some combo boxes bind to every value of an enum, while others list a fixed subset with
        ' Items.Add.
        Me.HandsBrushComboBox.DataSource = [Enum].GetValues(GetType(DrawingBrush))

        Me.HandsMotionComboBox.DataSource = [Enum].GetValues(GetType(HandMotion))

        Me.HandsStyleComboBox.Items.Add(HandStyle.Plain)
        Me.HandsStyleComboBox.Items.Add(HandStyle.Arrow)

        Me.MarkersBrushComboBox.DataSource = [Enum].GetValues(GetType(DrawingBrush))

        Me.BigMarkersViewComboBox.DataSource = [Enum].GetValues(GetType(BigMarkerView))

        Me.BigMarkersStyleComboBox.Items.Add(MarkerStyle.Line)
        Me.BigMarkersStyleComboBox.Items.Add(MarkerStyle.Roman)
        Me.BigMarkersStyleComboBox.Items.Add(MarkerStyle.Image)

        Me.SmallMarkersStyleComboBox.Items.Add(MarkerStyle.Line)
        Me.SmallMarkersStyleComboBox.Items.Add(MarkerStyle.Roman)
        Me.SmallMarkersStyleComboBox.Items.Add(MarkerStyle.Image)

        Me.SymbolsBrushComboBox.Items.Add(DrawingBrush.Solid)
        Me.SymbolsBrushComboBox.Items.Add(DrawingBrush.Linear)
        Me.SymbolsBrushComboBox.Items.Add(DrawingBrush.Hatch)

        Me.SymbolsStyleComboBox.Items.Add(SymbolStyle.Arabic)
        Me.SymbolsStyleComboBox.Items.Add(SymbolStyle.Roman)

        Me.SymbolsViewComboBox.DataSource = [Enum].GetValues(GetType(SymbolView))

        AgentsComboBox.DataSource = My.Forms.ClockForm.Characters

        Me.ImageComboBox.DataSource = [Enum].GetValues(GetType(ImageType))

        Me.CenterBrushComboBox.DataSource = [Enum].GetValues(GetType(DrawingBrush))

        Me.CenterStyleComboBox.Items.Add(CenterStyle.Circle)
        Me.CenterStyleComboBox.Items.Add(CenterStyle.Pentagon)
        Me.CenterStyleComboBox.Items.Add(CenterStyle.Image)

        ' The size limit is the height of the working area on the screen that holds the dialog.
        Me.ClockSizeUpDown.Maximum = Screen.FromControl(Me).WorkingArea.Height
        Me.ClockSizeUpDown.Minimum = 10

        ' The full Int32 range lets ClockLocation accept any position, including negative
        ' coordinates and positions beyond one screen.
        Me.LocationXUpDown.Maximum = Int32.MaxValue
        Me.LocationXUpDown.Minimum = Int32.MinValue
        Me.LocationYUpDown.Maximum = Int32.MaxValue
        Me.LocationYUpDown.Minimum = Int32.MinValue

        ' Runs last, because SetValues selects items by value and needs every list filled and
        ' every range set.
        SetValues()
    End Sub

    Private Sub HandsMotionComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HandsMotionComboBox.SelectedIndexChanged
        ' One motion applies to all three hands of the preview.
        Dim motion = CType(Me.HandsMotionComboBox.SelectedItem, HandMotion)

        Clock1.SecondHand.Motion = motion
        Clock1.MinuteHand.Motion = motion
        Clock1.HourHand.Motion = motion
    End Sub


End Class
