''' <summary>
''' The main window: a borderless analog clock. Each appearance property is kept in the My.Settings
''' entry of the same name and applied to Clock1 the way the Options preview applies it.
''' </summary>
Public Class ClockForm

    ''' <summary>
    ''' Set in ClockForm_Load, so this and the character below stay Nothing until the form has
    ''' loaded.
    ''' </summary>
    Private _characters As AgentCharacterReadOnlyCollection
    ''' <summary>
    ''' Declared WithEvents so the double-click handler follows whichever character Load, the
    ''' file-changed handler or ApplyOptions assigns here. It may be Nothing, and then alarms open
    ''' the Events window instead of notifying.
    ''' </summary>
    Private WithEvents _character As AgentCharacter
    ''' <summary>
    ''' Captured when the form is created; AfterStart events count their delay from this moment, not
    ''' from the first tick.
    ''' </summary>
    Private ReadOnly _startTime As Date = Date.Now
    ''' <summary>
    ''' The last whole minute whose events were checked. It starts at the start minute, so events
    ''' due in that first minute are not checked.
    ''' </summary>
    Private _lastMinute As Date
    ''' <summary>
    ''' The time at or after which an alarm not yet acknowledged is raised again; each RaiseAlarm
    ''' resets it.
    ''' </summary>
    Private _nextNotify As Date
    ''' <summary>
    ''' -1 means no alarm is waiting; Timer1_Tick repeats an alarm only while this holds an event
    ''' id.
    ''' </summary>
    Private _alarmingId As Integer = -1

#Region " Properties "

    Public ReadOnly Property Characters() As AgentCharacterReadOnlyCollection
        Get
            Return _characters
        End Get
    End Property

    Public ReadOnly Property Character() As AgentCharacter
        Get
            Return _character
        End Get
    End Property

    ''' <summary>
    ''' The alarming event, handed to an open Events window, which shows it in orange, so
    ''' "I got it!" there ends it.
    ''' </summary>
    Public Property AlarmingId() As Integer
        Get
            Return _alarmingId
        End Get
        Set(ByVal value As Integer)
            ' Pushed to every Events window already open, so each one marks the same event; a
            ' window opened later gets the id from ShowAlarmingEvent.
            _alarmingId = value
            For Each form In Application.OpenForms.OfType(Of EventsForm)()
                form.AlarmingId = value
            Next
        End Set
    End Property

    Public Property ClockImageType() As ImageType
        Get
            Return CType(My.Settings.ClockImageType, ImageType)
        End Get
        Set(ByVal value As ImageType)
            My.Settings.ClockImageType = value
        End Set
    End Property

    ''' <summary>
    ''' A custom image is kept in ImagesTB as row 0; the built-in images come from My.Resources,
    ''' whose names follow the ImageType names (PlainAM is FlagPlainAm).
    ''' </summary>
    Public Property ClockImage() As Image
        Get
            Return Clock1.BackgroundImage
        End Get
        Set(ByVal value As Image)
            ' The clock shows the new picture at once whatever the type; only a custom picture is
            ' also stored.
            Clock1.BackgroundImage = value
            If ClockImageType = ImageType.Custom AndAlso value IsNot Nothing Then
                ' Encoded as PNG so ImagesTB holds bytes that Load can turn back into an image
                ' with Image.FromStream.
                Dim stream As New IO.MemoryStream()
                value.Save(stream, Imaging.ImageFormat.Png)
                ' Row 0 is the only slot for the custom image: the first custom picture adds it,
                ' and later ones overwrite its bytes.
                Dim row = ClockDBDataSet.ImagesTB.FindByImageId(0)
                If row Is Nothing Then
                    ClockDBDataSet.ImagesTB.AddImagesTBRow(0, stream.ToArray())
                Else
                    row.Image = stream.ToArray()
                End If
                ' Written to the database straight away, not when the settings are saved.
                ImagesTBTableAdapter.Update(ClockDBDataSet.ImagesTB)
            End If
        End Set
    End Property

    Public Property BackgroundTimeOffset() As PointF
        Get
            ' The setting keeps percents of the radius.
            Dim percent As Point = My.Settings.BackgroundTimeOffset
            ' With Radius 80, a stored (10, -25) gives an offset of (8, -20) pixels from the
            ' centre.
            Return New PointF(percent.X * Clock1.Radius / 100, percent.Y * Clock1.Radius / 100)
        End Get
        Set(ByVal value As PointF)
            ' Turned back into whole percents of the radius, so (8, -20) at Radius 80 is stored as
            ' (10, -25); fractions of a percent are rounded off, and Radius must not be 0.
            My.Settings.BackgroundTimeOffset = New Point(value.X * 100 / Clock1.Radius, value.Y * 100 / Clock1.Radius)
            ' The offset is read only while painting, in Clock1_SymbolsPainted, so a repaint shows
            ' the change.
            Clock1.Refresh()
        End Set
    End Property

    Public Property AlarmInterval() As TimeSpan
        Get
            ' The delay between repeats of an alarm not yet acknowledged. RaiseAlarm reads it only
            ' when it schedules a repeat, so a change counts from the next alarm.
            Return My.Settings.AlarmInterval
        End Get
        Set(ByVal value As TimeSpan)
            My.Settings.AlarmInterval = value
        End Set
    End Property

    Public Property AlwaysOnTop() As Boolean
        Get
            Return My.Settings.AlwaysOnTop
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AlwaysOnTop = value
            ' TopMost and the menu check mark change together with the setting, so the menu
            ' command can simply invert this property.
            Me.TopMost = value
            AlwaysOnTopMenuItem.Checked = value
        End Set
    End Property

    Public Property ClockSize() As Integer
        Get
            Return My.Settings.ClockSize
        End Get
        Set(ByVal value As Integer)
            My.Settings.ClockSize = value
            ' The clock is square: the one setting is both the width and the height of the client
            ' area.
            Me.ClientSize = New Size(value, value)
        End Set
    End Property

    Public Property ClockTransparency() As Integer
        Get
            Return My.Settings.ClockTransparency
        End Get
        Set(ByVal value As Integer)
            My.Settings.ClockTransparency = value
            ' The setting is a percent: 25 gives Opacity 0.75, 0 leaves the window opaque and 100
            ' makes it fully transparent.
            Me.Opacity = 1 - value / 100
        End Set
    End Property

    Public Property HandsMotion() As AnalogClock.HandMotion
        Get
            Return My.Settings.HandsMotion
        End Get
        Set(ByVal value As AnalogClock.HandMotion)
            My.Settings.HandsMotion = value
            ' All three hands share one motion, as they share the style and tail length below.
            Clock1.HourHand.Motion = value
            Clock1.MinuteHand.Motion = value
            Clock1.SecondHand.Motion = value
        End Set
    End Property

    Public Property HandsStyle() As AnalogClock.HandStyle
        Get
            Return My.Settings.HandsStyle
        End Get
        Set(ByVal value As AnalogClock.HandStyle)
            My.Settings.HandsStyle = value
            Clock1.HourHand.Style = value
            Clock1.MinuteHand.Style = value
            Clock1.SecondHand.Style = value
        End Set
    End Property

    Public Property HandsTailLength() As Single
        Get
            Return My.Settings.HandsTailLength
        End Get
        Set(ByVal value As Single)
            My.Settings.HandsTailLength = value
            ' A fraction, not a percent: ApplyOptions divides the dialog's value by 100, so 20
            ' becomes 0.2.
            Clock1.HourHand.TailRelativeRadius = value
            Clock1.MinuteHand.TailRelativeRadius = value
            Clock1.SecondHand.TailRelativeRadius = value
        End Set
    End Property

    Public Property HandsDrawingBrush() As DrawingBrush
        Get
            Return CType(My.Settings.HandsDrawingBrush, DrawingBrush)
        End Get
        Set(ByVal value As DrawingBrush)
            My.Settings.HandsDrawingBrush = value
            ' Brushes are not stored on Clock1. SetBrush applies them during each paint, so the
            ' brush and mode setters only need to repaint.
            Clock1.Refresh()
        End Set
    End Property

    Public Property HandsBrushMode() As Integer
        Get
            Return My.Settings.HandsBrushMode
        End Get
        Set(ByVal value As Integer)
            ' Read as a LinearGradientMode for Linear brushes and as a HatchStyle for Hatch
            ' brushes; ModeOf gives 0 when the dialog had no mode selected.
            My.Settings.HandsBrushMode = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property MarkersDrawingBrush() As DrawingBrush
        Get
            Return CType(My.Settings.MarkersDrawingBrush, DrawingBrush)
        End Get
        Set(ByVal value As DrawingBrush)
            My.Settings.MarkersDrawingBrush = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property MarkersBrushMode() As Integer
        Get
            Return My.Settings.MarkersBrushMode
        End Get
        Set(ByVal value As Integer)
            My.Settings.MarkersBrushMode = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property SymbolsDrawingBrush() As DrawingBrush
        Get
            Return CType(My.Settings.SymbolsDrawingBrush, DrawingBrush)
        End Get
        Set(ByVal value As DrawingBrush)
            My.Settings.SymbolsDrawingBrush = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property SymbolsBrushMode() As Integer
        Get
            Return My.Settings.SymbolsBrushMode
        End Get
        Set(ByVal value As Integer)
            My.Settings.SymbolsBrushMode = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property CenterDrawingBrush() As DrawingBrush
        Get
            Return CType(My.Settings.CenterDrawingBrush, DrawingBrush)
        End Get
        Set(ByVal value As DrawingBrush)
            My.Settings.CenterDrawingBrush = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property CenterBrushMode() As Integer
        Get
            Return My.Settings.CenterBrushMode
        End Get
        Set(ByVal value As Integer)
            My.Settings.CenterBrushMode = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property HourColor() As Color
        Get
            Return My.Settings.HourColor
        End Get
        Set(ByVal value As Color)
            My.Settings.HourColor = value
            Clock1.HourHand.Color = value
        End Set
    End Property

    Public Property HourHighlightColor() As Color
        Get
            Return My.Settings.HourHighlightColor
        End Get
        Set(ByVal value As Color)
            My.Settings.HourHighlightColor = value
            ' The highlight colour is kept in the hand's Tag, where the painting handlers read it
            ' as the second brush colour.
            Clock1.HourHand.Tag = value
        End Set
    End Property

    Public Property HourWidth() As Single
        Get
            Return My.Settings.HourWidth
        End Get
        Set(ByVal value As Single)
            My.Settings.HourWidth = value
            Clock1.HourHand.Width = value
        End Set
    End Property

    Public Property HourLength() As Single
        Get
            Return My.Settings.HourLength
        End Get
        Set(ByVal value As Single)
            My.Settings.HourLength = value
            ' A fraction of the clock radius, from the dialog's percent divided by 100; the other
            ' length and radius properties follow the same rule.
            Clock1.HourHand.RelativeRadius = value
        End Set
    End Property

    Public Property MinuteColor() As Color
        Get
            Return My.Settings.MinuteColor
        End Get
        Set(ByVal value As Color)
            My.Settings.MinuteColor = value
            Clock1.MinuteHand.Color = value
        End Set
    End Property

    Public Property MinuteHighlightColor() As Color
        Get
            Return My.Settings.MinuteHighlightColor
        End Get
        Set(ByVal value As Color)
            My.Settings.MinuteHighlightColor = value
            Clock1.MinuteHand.Tag = value
        End Set
    End Property

    Public Property MinuteWidth() As Single
        Get
            Return My.Settings.MinuteWidth
        End Get
        Set(ByVal value As Single)
            My.Settings.MinuteWidth = value
            Clock1.MinuteHand.Width = value
        End Set
    End Property

    Public Property MinuteLength() As Single
        Get
            Return My.Settings.MinuteLength
        End Get
        Set(ByVal value As Single)
            My.Settings.MinuteLength = value
            Clock1.MinuteHand.RelativeRadius = value
        End Set
    End Property

    Public Property SecondColor() As Color
        Get
            Return My.Settings.SecondColor
        End Get
        Set(ByVal value As Color)
            My.Settings.SecondColor = value
            Clock1.SecondHand.Color = value
        End Set
    End Property

    Public Property SecondHighlightColor() As Color
        Get
            Return My.Settings.SecondHighlightColor
        End Get
        Set(ByVal value As Color)
            My.Settings.SecondHighlightColor = value
            Clock1.SecondHand.Tag = value
        End Set
    End Property

    Public Property SecondWidth() As Single
        Get
            Return My.Settings.SecondWidth
        End Get
        Set(ByVal value As Single)
            My.Settings.SecondWidth = value
            Clock1.SecondHand.Width = value
        End Set
    End Property

    Public Property SecondLength() As Single
        Get
            Return My.Settings.SecondLength
        End Get
        Set(ByVal value As Single)
            My.Settings.SecondLength = value
            Clock1.SecondHand.RelativeRadius = value
        End Set
    End Property

    Public Property SecondHandVisible() As Boolean
        Get
            Return My.Settings.SecondHandVisible
        End Get
        Set(ByVal value As Boolean)
            My.Settings.SecondHandVisible = value
            Clock1.SecondHand.Visible = value
        End Set
    End Property

    Public Property CenterColor() As Color
        Get
            Return My.Settings.CenterColor
        End Get
        Set(ByVal value As Color)
            My.Settings.CenterColor = value
            Clock1.CenterPoint.Color = value
        End Set
    End Property

    Public Property CenterHighlightColor() As Color
        Get
            Return My.Settings.CenterHighlightColor
        End Get
        Set(ByVal value As Color)
            My.Settings.CenterHighlightColor = value
            ' The centre point's highlight also goes in Tag and becomes the gradient's centre
            ' colour in SetBrush.
            Clock1.CenterPoint.Tag = value
        End Set
    End Property

    Public Property CenterRadius() As Single
        Get
            Return My.Settings.CenterRadius
        End Get
        Set(ByVal value As Single)
            My.Settings.CenterRadius = value
            Clock1.CenterPoint.RelativeRadius = value
        End Set
    End Property

    Public Property CenterStyle() As AnalogClock.CenterStyle
        Get
            Return My.Settings.CenterStyle
        End Get
        Set(ByVal value As AnalogClock.CenterStyle)
            My.Settings.CenterStyle = value
            Clock1.CenterPoint.Style = value
        End Set
    End Property

    Public Property BigMarkersColor() As Color
        Get
            Return My.Settings.BigMarkersColor
        End Get
        Set(ByVal value As Color)
            My.Settings.BigMarkersColor = value
            ' Each existing big marker gets the same value; no markers are added or removed here.
            For Each element In Clock1.BigMarkers
                element.Color = value
            Next
        End Set
    End Property

    Public Property BigMarkersHighlightColor() As Color
        Get
            Return My.Settings.BigMarkersHighlightColor
        End Get
        Set(ByVal value As Color)
            My.Settings.BigMarkersHighlightColor = value
            For Each element In Clock1.BigMarkers
                element.Tag = value
            Next
        End Set
    End Property

    Public Property BigMarkersWidth() As Single
        Get
            Return My.Settings.BigMarkersWidth
        End Get
        Set(ByVal value As Single)
            My.Settings.BigMarkersWidth = value
            For Each element In Clock1.BigMarkers
                element.Width = value
            Next
        End Set
    End Property

    Public Property BigMarkersLength() As Single
        Get
            Return My.Settings.BigMarkersLength
        End Get
        Set(ByVal value As Single)
            My.Settings.BigMarkersLength = value
            For Each element In Clock1.BigMarkers
                ' Length and radius are fractions of the clock radius, set from the dialog's
                ' percents divided by 100.
                element.RelativeLength = value
            Next
        End Set
    End Property

    Public Property BigMarkersRadius() As Single
        Get
            Return My.Settings.BigMarkersRadius
        End Get
        Set(ByVal value As Single)
            My.Settings.BigMarkersRadius = value
            For Each element In Clock1.BigMarkers
                element.RelativeRadius = value
            Next
        End Set
    End Property

    Public Property BigMarkersStyle() As AnalogClock.MarkerStyle
        Get
            Return My.Settings.BigMarkersStyle
        End Get
        Set(ByVal value As AnalogClock.MarkerStyle)
            My.Settings.BigMarkersStyle = value
            For Each element In Clock1.BigMarkers
                element.Style = value
            Next
        End Set
    End Property

    Public Property SmallMarkersColor() As Color
        Get
            Return My.Settings.SmallMarkersColor
        End Get
        Set(ByVal value As Color)
            My.Settings.SmallMarkersColor = value
            For Each element In Clock1.SmallMarkers
                element.Color = value
            Next
        End Set
    End Property

    Public Property SmallMarkersHighlightColor() As Color
        Get
            Return My.Settings.SmallMarkersHighlightColor
        End Get
        Set(ByVal value As Color)
            My.Settings.SmallMarkersHighlightColor = value
            For Each element In Clock1.SmallMarkers
                element.Tag = value
            Next
        End Set
    End Property

    Public Property SmallMarkersWidth() As Single
        Get
            Return My.Settings.SmallMarkersWidth
        End Get
        Set(ByVal value As Single)
            My.Settings.SmallMarkersWidth = value
            For Each element In Clock1.SmallMarkers
                element.Width = value
            Next
        End Set
    End Property

    Public Property SmallMarkersLength() As Single
        Get
            Return My.Settings.SmallMarkersLength
        End Get
        Set(ByVal value As Single)
            My.Settings.SmallMarkersLength = value
            For Each element In Clock1.SmallMarkers
                element.RelativeLength = value
            Next
        End Set
    End Property

    Public Property SmallMarkersRadius() As Single
        Get
            Return My.Settings.SmallMarkersRadius
        End Get
        Set(ByVal value As Single)
            My.Settings.SmallMarkersRadius = value
            For Each element In Clock1.SmallMarkers
                element.RelativeRadius = value
            Next
        End Set
    End Property

    Public Property SmallMarkersStyle() As AnalogClock.MarkerStyle
        Get
            Return My.Settings.SmallMarkersStyle
        End Get
        Set(ByVal value As AnalogClock.MarkerStyle)
            My.Settings.SmallMarkersStyle = value
            For Each element In Clock1.SmallMarkers
                element.Style = value
            Next
        End Set
    End Property

    Public Property BigMarkersVisible() As Boolean
        Get
            Return My.Settings.BigMarkersVisible
        End Get
        Set(ByVal value As Boolean)
            My.Settings.BigMarkersVisible = value
            ' A big marker's visibility depends on its flag, its view and, under Mix, on the
            ' symbols, so ApplyViews works out all of them together.
            ApplyViews()
        End Set
    End Property

    Public Property BigMarkersView() As BigMarkerView
        Get
            Return CType(My.Settings.BigMarkersView, BigMarkerView)
        End Get
        Set(ByVal value As BigMarkerView)
            My.Settings.BigMarkersView = value
            ApplyViews()
        End Set
    End Property

    Public Property SmallMarkersVisible() As Boolean
        Get
            Return My.Settings.SmallMarkersVisible
        End Get
        Set(ByVal value As Boolean)
            My.Settings.SmallMarkersVisible = value
            ' Small markers have no view, so the flag alone shows or hides all of them.
            For Each element In Clock1.SmallMarkers
                element.Visible = value
            Next
        End Set
    End Property

    Public Property SymbolsColor() As Color
        Get
            Return My.Settings.SymbolsColor
        End Get
        Set(ByVal value As Color)
            My.Settings.SymbolsColor = value
            For Each element In Clock1.Symbols
                element.Color = value
            Next
        End Set
    End Property

    Public Property SymbolsHighlightColor() As Color
        Get
            Return My.Settings.SymbolsHighlightColor
        End Get
        Set(ByVal value As Color)
            My.Settings.SymbolsHighlightColor = value
            ' Each symbol's Tag carries the highlight colour for the brush in
            ' Clock1_SymbolPainting.
            For Each element In Clock1.Symbols
                element.Tag = value
            Next
        End Set
    End Property

    Public Property SymbolsRadius() As Single
        Get
            Return My.Settings.SymbolsRadius
        End Get
        Set(ByVal value As Single)
            My.Settings.SymbolsRadius = value
            For Each element In Clock1.Symbols
                element.RelativeRadius = value
            Next
        End Set
    End Property

    Public Property SymbolsStyle() As AnalogClock.SymbolStyle
        Get
            Return My.Settings.SymbolsStyle
        End Get
        Set(ByVal value As AnalogClock.SymbolStyle)
            My.Settings.SymbolsStyle = value
            For Each element In Clock1.Symbols
                element.Style = value
            Next
        End Set
    End Property

    Public Property SymbolsUpright() As Boolean
        Get
            Return My.Settings.SymbolsUpright
        End Get
        Set(ByVal value As Boolean)
            My.Settings.SymbolsUpright = value
            For Each element In Clock1.Symbols
                element.Upright = value
            Next
        End Set
    End Property

    Public Property SymbolsFont() As Font
        Get
            Return My.Settings.SymbolsFont
        End Get
        Set(ByVal value As Font)
            My.Settings.SymbolsFont = value
            For Each element In Clock1.Symbols
                element.Font = value
            Next
        End Set
    End Property

    Public Property SymbolsOffset() As Point
        Get
            Return My.Settings.SymbolsOffset
        End Get
        Set(ByVal value As Point)
            My.Settings.SymbolsOffset = value
            For Each element In Clock1.Symbols
                element.Offset = value
            Next
        End Set
    End Property

    Public Property SymbolsVisible() As Boolean
        Get
            Return My.Settings.SymbolsVisible
        End Get
        Set(ByVal value As Boolean)
            My.Settings.SymbolsVisible = value
            ' Symbol visibility also decides the big markers under the Mix view, so ApplyViews
            ' recomputes both.
            ApplyViews()
        End Set
    End Property

    Public Property SymbolsView() As SymbolView
        Get
            Return CType(My.Settings.SymbolsView, SymbolView)
        End Get
        Set(ByVal value As SymbolView)
            My.Settings.SymbolsView = value
            ApplyViews()
        End Set
    End Property

    Public Property BackgroundTime() As Boolean
        Get
            Return My.Settings.BackgroundTimeVisible
        End Get
        Set(ByVal value As Boolean)
            My.Settings.BackgroundTimeVisible = value
            ' Read only while painting, so a refresh is enough to show or hide the time text.
            Clock1.Refresh()
        End Set
    End Property

    Public Property BackgroundTimeColor() As Color
        Get
            Return My.Settings.BackgroundTimeColor
        End Get
        Set(ByVal value As Color)
            My.Settings.BackgroundTimeColor = value
            Clock1.Refresh()
        End Set
    End Property

    Public Property BackgroundTimeFont() As Font
        Get
            Return My.Settings.BackgroundTimeFont
        End Get
        Set(ByVal value As Font)
            My.Settings.BackgroundTimeFont = value
            Clock1.Refresh()
        End Set
    End Property
#End Region

#Region " Start "

    Private Sub ClockForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Every setting takes its own value, as the properties below do, so that each save writes
        ' it (Mono writes a setting that was only read from its default as empty, or throws).
        For Each setting As Configuration.SettingsProperty In My.Settings.Properties
            My.Settings(setting.Name) = My.Settings(setting.Name)
        Next
        ' The data set must be filled first, because the image lookup below reads ImagesTB row 0.
        FillDataSet()
        ' Assigning Location raises LocationChanged, which writes the same value back to the
        ' setting.
        Me.Location = My.Settings.ClockLocation
        ' Each self-assignment runs the property's setter, which pushes the saved value onto the
        ' form and Clock1 and replaces Clock1's own defaults.
        Me.AlarmInterval = Me.AlarmInterval
        Me.AlwaysOnTop = Me.AlwaysOnTop
        Me.ClockSize = Me.ClockSize
        Me.ClockTransparency = Me.ClockTransparency
        Me.HandsMotion = Me.HandsMotion
        Me.HandsStyle = Me.HandsStyle
        Me.HandsTailLength = Me.HandsTailLength
        Me.HandsDrawingBrush = Me.HandsDrawingBrush
        Me.HandsBrushMode = Me.HandsBrushMode
        Me.MarkersDrawingBrush = Me.MarkersDrawingBrush
        Me.MarkersBrushMode = Me.MarkersBrushMode
        Me.SymbolsDrawingBrush = Me.SymbolsDrawingBrush
        Me.SymbolsBrushMode = Me.SymbolsBrushMode
        Me.CenterDrawingBrush = Me.CenterDrawingBrush
        Me.CenterBrushMode = Me.CenterBrushMode
        Me.HourColor = Me.HourColor
        Me.HourHighlightColor = Me.HourHighlightColor
        Me.HourWidth = Me.HourWidth
        Me.HourLength = Me.HourLength
        Me.MinuteColor = Me.MinuteColor
        Me.MinuteHighlightColor = Me.MinuteHighlightColor
        Me.MinuteWidth = Me.MinuteWidth
        Me.MinuteLength = Me.MinuteLength
        Me.SecondColor = Me.SecondColor
        Me.SecondHighlightColor = Me.SecondHighlightColor
        Me.SecondWidth = Me.SecondWidth
        Me.SecondLength = Me.SecondLength
        Me.SecondHandVisible = Me.SecondHandVisible
        Me.CenterColor = Me.CenterColor
        Me.CenterHighlightColor = Me.CenterHighlightColor
        Me.CenterRadius = Me.CenterRadius
        Me.CenterStyle = Me.CenterStyle
        Me.BigMarkersColor = Me.BigMarkersColor
        Me.BigMarkersHighlightColor = Me.BigMarkersHighlightColor
        Me.BigMarkersWidth = Me.BigMarkersWidth
        Me.BigMarkersLength = Me.BigMarkersLength
        Me.BigMarkersRadius = Me.BigMarkersRadius
        Me.BigMarkersStyle = Me.BigMarkersStyle
        Me.SmallMarkersColor = Me.SmallMarkersColor
        Me.SmallMarkersHighlightColor = Me.SmallMarkersHighlightColor
        Me.SmallMarkersWidth = Me.SmallMarkersWidth
        Me.SmallMarkersLength = Me.SmallMarkersLength
        Me.SmallMarkersRadius = Me.SmallMarkersRadius
        Me.SmallMarkersStyle = Me.SmallMarkersStyle
        ' ApplyViews runs several times here as the visibility and view properties are assigned.
        ' Each run reads all four values from My.Settings, so the last run leaves the correct
        ' state.
        Me.BigMarkersVisible = Me.BigMarkersVisible
        Me.BigMarkersView = Me.BigMarkersView
        Me.SmallMarkersVisible = Me.SmallMarkersVisible
        Me.SymbolsColor = Me.SymbolsColor
        Me.SymbolsHighlightColor = Me.SymbolsHighlightColor
        Me.SymbolsRadius = Me.SymbolsRadius
        Me.SymbolsStyle = Me.SymbolsStyle
        Me.SymbolsUpright = Me.SymbolsUpright
        Me.SymbolsFont = Me.SymbolsFont
        Me.SymbolsOffset = Me.SymbolsOffset
        Me.SymbolsVisible = Me.SymbolsVisible
        Me.SymbolsView = Me.SymbolsView
        Me.BackgroundTime = Me.BackgroundTime
        Me.BackgroundTimeColor = Me.BackgroundTimeColor
        Me.BackgroundTimeFont = Me.BackgroundTimeFont
        ' A custom type with no stored row keeps whatever image Clock1 already had; built-in types
        ' never touch the database.
        If ClockImageType = ImageType.Custom Then
            Dim row = ClockDBDataSet.ImagesTB.FindByImageId(0)
            If row IsNot Nothing Then Clock1.BackgroundImage = Image.FromStream(New IO.MemoryStream(row.Image))
        Else
            Clock1.BackgroundImage = BuiltInImage(ClockImageType)
        End If
        ' Every use of _character checks it for Nothing, so the clock also works with no current
        ' character.
        _characters = New AgentCharacterReadOnlyCollection()
        _character = _characters.CurrentCharacter
        ' The handler is added by hand because _characters is not declared WithEvents; it picks up
        ' the current character again when the character file changes.
        AddHandler _characters.AgentCharacterFileChanged, AddressOf Characters_AgentCharacterFileChanged
        ' Because this starts at the start minute, a tick in that same minute checks nothing, and
        ' the first check comes at the next minute.
        _lastMinute = MinuteOf(_startTime)
        ' Started last, since Timer1_Tick reads _lastMinute, the events table and the character
        ' set above.
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Turns an ImageType into its resource name. A name whose second-to-last letter is upper case,
    ''' such as one ending in AM, gets a Flag prefix and a lower-case last letter. Other names are
    ''' looked up as they are. A name with no resource gives Nothing.
    ''' </summary>
    Private Shared Function BuiltInImage(ByVal type As ImageType) As Image
        Dim name As String = type.ToString()
        ' The length test keeps a prefix in front of the suffix and keeps the index inside the
        ' string.
        If name.Length > 2 AndAlso Char.IsUpper(name(name.Length - 2)) Then
            name = "Flag" & name.Substring(0, name.Length - 1) & Char.ToLowerInvariant(name(name.Length - 1))
        End If
        Return CType(My.Resources.ResourceManager.GetObject(name), Image)
    End Function

    ''' <summary>
    ''' Fills the data set from the database file that EventsForm opens.
    ''' </summary>
    Public Sub FillDataSet()
        ' Points both adapters at ClockDB.mdb in the common application data folder, under company
        ' and product subfolders taken from the assembly information, and replaces the connection
        ' string from My.Settings.
        Dim connection As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & _
            [Environment].GetFolderPath([Environment].SpecialFolder.CommonApplicationData) & _
            "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.ProductName & "\ClockDB.mdb"
        EventsTBTableAdapter.Connection.ConnectionString = connection
        ImagesTBTableAdapter.Connection.ConnectionString = connection
        ' Events are filled before images. Each table is cleared first unless its adapter's
        ' ClearBeforeFill is off, so calling this again reloads both tables rather than doubling
        ' their rows.
        EventsTBTableAdapter.Fill(ClockDBDataSet.EventsTB)
        ImagesTBTableAdapter.Fill(ClockDBDataSet.ImagesTB)
    End Sub

    Private Sub ClockForm_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LocationChanged
        ' Saved on every move, including the one Load makes from this same setting.
        My.Settings.ClockLocation = Me.Location
    End Sub

    Private Sub Characters_AgentCharacterFileChanged(ByVal sender As Object, ByVal e As IO.FileSystemEventArgs)
        ' Because _character is WithEvents, reassigning it here also moves the double-click
        ' handler to the new character.
        _character = _characters.CurrentCharacter
    End Sub

#End Region

#Region " Painting "

    ''' <summary>
    ''' Hides the symbols and big markers outside their views; Mix shows a big marker where its
    ''' symbol is hidden.
    ''' </summary>
    Private Sub ApplyViews()
        ' Symbols and big markers are paired by index, so BigMarkers needs at least as many items
        ' as Symbols.
        For i As Integer = 0 To Clock1.Symbols.Count - 1
            Dim symbol = Clock1.Symbols(i)
            ' A symbol shows only when symbols are switched on and its angle lies in the symbol
            ' view.
            symbol.Visible = SymbolsVisible AndAlso InView(SymbolsView, symbol.Angle)
            Dim marker = Clock1.BigMarkers(i)
            If BigMarkersView = BigMarkerView.Mix Then
                ' Under Mix a marker fills the gap left by each hidden symbol. This relies on the
                ' symbol's visibility being set just above, in the same pass.
                marker.Visible = BigMarkersVisible AndAlso Not symbol.Visible
            Else
                ' Under any other view, the marker's own angle is tested against the marker view.
                marker.Visible = BigMarkersVisible AndAlso InView(BigMarkersView, marker.Angle)
            End If
        Next
        ' One repaint after every element has been updated.
        Clock1.Refresh()
    End Sub

    ''' <summary>
    ''' Tests an angle in degrees against a view: TopOnly accepts only 90, and TopBottom accepts 90
    ''' and 270.
    ''' </summary>
    Private Shared Function InView(ByVal view As BigMarkerView, ByVal angle As Single) As Boolean
        Select Case view
            Case BigMarkerView.Cross
                ' The angle is rounded to whole degrees first, so Cross keeps 0, 90, 180 and 270.
                Return CInt(angle) Mod 90 = 0
            Case BigMarkerView.TopOnly
                Return angle = 90
            Case BigMarkerView.TopBottom
                Return angle = 90 OrElse angle = 270
            Case BigMarkerView.Odds
                ' Odds keeps every 60 degrees (0, 60, up to 300), and Evens keeps the ones in
                ' between (30, 90, up to 330). Together they cover all twelve 30-degree positions.
                Return CInt(angle) Mod 60 = 0
            Case BigMarkerView.Evens
                Return CInt(angle) Mod 60 = 30
        End Select
        ' Any other view, Mix included, accepts every angle; ApplyViews deals with Mix for the
        ' markers itself.
        Return True
    End Function

    ''' <summary>
    ''' Gives the element the chosen brush, with the element's colour and its highlight colour (Tag).
    ''' The mode is a LinearGradientMode or a HatchStyle; Solid keeps the clock's own brush.
    ''' </summary>
    Private Shared Sub SetBrush(ByVal e As AnalogClock.PaintEventArgs, ByVal kind As DrawingBrush, ByVal mode As Integer, _
                                ByVal path As Drawing2D.GraphicsPath, ByVal bounds As RectangleF, ByVal color As Color, ByVal highlight As Color)
        ' Stays Nothing for Solid or any other kind, so e.Brush keeps the brush the clock set.
        Dim brush As Brush = Nothing
        Select Case kind
            Case DrawingBrush.Gradient
                ' The gradient runs from the highlight colour at the centre of the path out to the
                ' element's colour at its edge.
                brush = New Drawing2D.PathGradientBrush(path) With {.CenterColor = highlight, .SurroundColors = New Color() {color}}
            Case DrawingBrush.Hatch
                ' The mode is read as a hatch pattern, with the element's colour in front and the
                ' highlight behind.
                brush = New Drawing2D.HatchBrush(CType(mode, Drawing2D.HatchStyle), color, highlight)
            Case DrawingBrush.Linear
                ' The mode is read as a direction, and the gradient goes from the colour to the
                ' highlight across the given bounds.
                brush = New Drawing2D.LinearGradientBrush(bounds, color, highlight, CType(mode, Drawing2D.LinearGradientMode))
        End Select
        If brush IsNot Nothing Then
            e.Brush = brush
            brush.Dispose()
        End If
    End Sub

    Private Sub Clock1_HandPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) _
        Handles Clock1.SecondHandPainting, Clock1.MinuteHandPainting, Clock1.HourHandPainting
        Dim hand = DirectCast(sender, AnalogClock.Hand)
        ' Only hands whose path has more than two points get the chosen brush; a shorter path
        ' keeps the clock's own brush. The highlight comes from the hand's Tag.
        If hand.Path.PointCount > 2 Then SetBrush(e, HandsDrawingBrush, HandsBrushMode, hand.Path, hand.Path.GetBounds(), hand.Color, hand.Tag)
    End Sub

    Private Sub Clock1_MarkerPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) _
        Handles Clock1.SmallMarkerPainting, Clock1.BigMarkerPainting
        Dim marker = DirectCast(sender, AnalogClock.Marker)
        ' Small and big markers share one handler and one brush setting; each marker supplies its
        ' own colour and Tag.
        If marker.Path.PointCount > 2 Then SetBrush(e, MarkersDrawingBrush, MarkersBrushMode, marker.Path, marker.Path.GetBounds(), marker.Color, marker.Tag)
    End Sub

    Private Sub Clock1_SymbolPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) Handles Clock1.SymbolPainting
        Dim symbol = DirectCast(sender, AnalogClock.Symbol)
        ' Symbols have no gradient, and a linear brush spans the whole face.
        If SymbolsDrawingBrush <> DrawingBrush.Gradient Then
            ' Under the Gradient kind the symbols keep the clock's own brush. The control's full
            ' rectangle is used as bounds, so a linear brush lines up across all the symbols
            ' instead of restarting in each one.
            SetBrush(e, SymbolsDrawingBrush, SymbolsBrushMode, symbol.Path, New RectangleF(0, 0, Clock1.Width, Clock1.Height), symbol.Color, symbol.Tag)
        End If
    End Sub

    Private Sub Clock1_CenterPointPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) Handles Clock1.CenterPointPainting
        Dim center = DirectCast(sender, AnalogClock.Center)
        ' Returning here also skips the centre-point assignment below, which needs the brush that
        ' SetBrush made.
        If center.Path.PointCount <= 2 Then Return
        SetBrush(e, CenterDrawingBrush, CenterBrushMode, center.Path, center.Path.GetBounds(), center.Color, center.Tag)
        If CenterDrawingBrush = DrawingBrush.Gradient Then
            ' Moves the bright centre of the gradient to the pivot point instead of the middle of
            ' the path.
            DirectCast(e.Brush, Drawing2D.PathGradientBrush).CenterPoint = center.PivotalPoint
        End If
    End Sub

    Private Sub Clock1_SymbolsPainted(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Clock1.SymbolsPainted
        If BackgroundTime Then
            ' Shows the clock's own value, not the system time.
            Dim text As String = Clock1.Value.ToShortTimeString()
            ' Measured with the typographic format so the size fits the glyphs tightly and the
            ' centring below is exact.
            Dim textSize As SizeF = e.Graphics.MeasureString(text, BackgroundTimeFont, New PointF(0.0F, 0.0F), StringFormat.GenericTypographic)
            Dim offset As PointF = BackgroundTimeOffset
            ' The text's centre lands on the pivot, moved by the offset. With the pivot at (100,
            ' 100), text 40 by 12 and an offset of (5, -10), the text is drawn from (85, 84).
            offset.X += Clock1.CenterPoint.PivotalPoint.X - textSize.Width / 2.0F
            offset.Y += Clock1.CenterPoint.PivotalPoint.Y - textSize.Height / 2.0F
            Using textBrush As New SolidBrush(BackgroundTimeColor)
                e.Graphics.DrawString(text, BackgroundTimeFont, textBrush, offset)
            End Using
        End If
    End Sub

#End Region

#Region " Commands "

    Private Sub OptionsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptionsMenuItem.Click
        Using dialog As New OptionsDialog()
            ' OK applies every option; Yes opens the dialog's Link without applying anything; any
            ' other result changes nothing.
            Select Case dialog.ShowDialog(Me)
                Case DialogResult.OK
                    ApplyOptions(dialog)
                Case DialogResult.Yes
                    ProcessData.Start(dialog.Link)
            End Select
        End Using
    End Sub

    ''' <summary>
    ''' Copies every value of the Options dialog into the clock window, and so into My.Settings.
    ''' </summary>
    Private Sub ApplyOptions(ByVal dialog As OptionsDialog)
        AlwaysOnTop = dialog.TopMostCheckBox.Checked
        AlarmInterval = dialog.AlarmInterval
        ' The image type is set before the image, so the ClockImage setter sees a new Custom
        ' choice and stores the picture.
        ClockImageType = CType(dialog.ImageComboBox.SelectedItem, ImageType)
        ClockImage = dialog.Clock1.BackgroundImage
        ClockSize = dialog.ClockSize
        ' Assigning Location also saves it, through LocationChanged.
        Location = dialog.ClockLocation
        ClockTransparency = dialog.ClockTransparencyUpDown.Value
        ' DigitalTimeColor has no property on this form, so it goes straight to the setting.
        My.Settings.DigitalTimeColor = dialog.DigitalTimeColorButton.BackColor

        HandsMotion = dialog.HandsMotionComboBox.SelectedItem
        HandsStyle = dialog.HandsStyleComboBox.SelectedItem
        ' The dialog shows percents and the hands use fractions: 20 becomes 0.2.
        HandsTailLength = dialog.HandsTailLengthUpDown.Value / 100
        HandsDrawingBrush = dialog.HandsDrawingBrush
        ' ModeOf gives 0 when no mode is selected.
        HandsBrushMode = ModeOf(dialog.HandsBrushModeComboBox)
        HourColor = dialog.HourColorButton.BackColor
        HourHighlightColor = dialog.HourHighlightColor
        HourWidth = dialog.HourWidthUpDown.Value
        HourLength = dialog.HourLengthUpDown.Value / 100
        MinuteColor = dialog.MinuteColorButton.BackColor
        MinuteHighlightColor = dialog.MinuteHighlightColor
        MinuteWidth = dialog.MinuteWidthUpDown.Value
        MinuteLength = dialog.MinuteLengthUpDown.Value / 100
        SecondColor = dialog.SecondColorButton.BackColor
        SecondHighlightColor = dialog.SecondHighlightColor
        SecondWidth = dialog.SecondWidthUpDown.Value
        SecondLength = dialog.SecondLengthUpDown.Value / 100
        SecondHandVisible = dialog.SecondHandVisibleCheckBox.Checked

        CenterColor = dialog.CenterColorButton.BackColor
        CenterStyle = dialog.CenterStyleComboBox.SelectedItem
        CenterHighlightColor = dialog.CenterHighlightColor
        CenterRadius = dialog.CenterRadiusUpDown.Value / 100
        CenterDrawingBrush = dialog.CenterDrawingBrush
        CenterBrushMode = ModeOf(dialog.CenterBrushModeComboBox)

        MarkersDrawingBrush = dialog.MarkersDrawingBrush
        MarkersBrushMode = ModeOf(dialog.MarkersBrushModeComboBox)
        BigMarkersColor = dialog.BigMarkersColorButton.BackColor
        BigMarkersHighlightColor = dialog.BigMarkersHighlightColor
        BigMarkersWidth = dialog.BigMarkersWidthUpDown.Value
        BigMarkersLength = dialog.BigMarkersLengthUpDown.Value / 100
        BigMarkersRadius = dialog.BigMarkersRadiusUpDown.Value / 100
        BigMarkersStyle = dialog.BigMarkersStyleComboBox.SelectedItem
        SmallMarkersColor = dialog.SmallMarkersColorButton.BackColor
        SmallMarkersHighlightColor = dialog.SmallMarkersHighlightColor
        SmallMarkersWidth = dialog.SmallMarkersWidthUpDown.Value
        SmallMarkersLength = dialog.SmallMarkersLengthUpDown.Value / 100
        SmallMarkersRadius = dialog.SmallMarkersRadiusUpDown.Value / 100
        SmallMarkersStyle = dialog.SmallMarkersStyleComboBox.SelectedItem
        SmallMarkersVisible = dialog.SmallMarkersVisibleCheckBox.Checked

        BackgroundTime = dialog.BackgroundTimeCheckBox.Checked
        BackgroundTimeColor = dialog.BackgroundTimeColorButton.BackColor
        BackgroundTimeFont = dialog.BackgroundTimeFont
        BackgroundTimeOffset = dialog.BackgroundTimeOffset

        SymbolsFont = dialog.SymbolsFont
        SymbolsColor = dialog.SymbolsColorButton.BackColor
        SymbolsHighlightColor = dialog.SymbolsHighlightColor
        SymbolsRadius = dialog.SymbolsRadiusUpDown.Value / 100
        SymbolsStyle = dialog.SymbolsStyleComboBox.SelectedItem
        SymbolsUpright = dialog.SymbolsUpRightCheckBox.Checked
        SymbolsOffset = dialog.SymbolsOffset
        SymbolsDrawingBrush = dialog.SymbolsDrawingBrush
        SymbolsBrushMode = ModeOf(dialog.SymbolsBrushModeComboBox)
        ' These three values go straight to My.Settings so that ApplyViews runs only once, from
        ' the BigMarkersView assignment below, with all four values already in place.
        My.Settings.SymbolsVisible = dialog.SymbolsVisibleCheckBox.Checked
        My.Settings.SymbolsView = dialog.SymbolsView
        My.Settings.BigMarkersVisible = dialog.BigMarkersVisibleCheckBox.Checked
        BigMarkersView = dialog.BigMarkersView

        ' With no agent selected, the current character is kept.
        If dialog.AgentsComboBox.SelectedItem IsNot Nothing Then
            My.Settings.Agent = CType(dialog.AgentsComboBox.SelectedItem, AgentCharacter).Id
            ' Read again from the collection after the Agent setting changes.
            _character = _characters.CurrentCharacter
        End If
        My.Settings.TodayAgent = dialog.TodayAgentTextBox.Text
        My.Settings.TimeAgent = dialog.TimeAgentTextBox.Text
        My.Settings.OnceAgent = dialog.OnceAgentTextBox.Text
        My.Settings.OthersAgent = dialog.OthersAgentTextBox.Text
        My.Settings.InfoAgent = dialog.InfoAgentTextBox.Text

        ' Only each hotkey's data is stored; ClockForm_KeyDown reads the values back in a fixed
        ' order.
        My.Settings.HotkeySayTime = dialog.SayDateHkLabel.Hotkey.Data
        My.Settings.HotkeyAlwaysOnTop = dialog.AlwaysTopHkLabel.Hotkey.Data
        My.Settings.HotkeySendBack = dialog.SendBackHkLabel.Hotkey.Data
        My.Settings.HotkeyCalendar = dialog.CalendarHkLabel.Hotkey.Data
        My.Settings.HotkeyEvents = dialog.EventsHkLabel.Hotkey.Data
        My.Settings.HotkeyStopwatch = dialog.StopwatchHkLabel.Hotkey.Data
        My.Settings.HotkeyTimeZone = dialog.TimeZonesHkLabel.Hotkey.Data
        My.Settings.HotkeyOptions = dialog.OptionsHkLabel.Hotkey.Data
        My.Settings.HotkeyToFront = dialog.ToFrontHkLabel.Hotkey.Data
    End Sub

    Private Shared Function ModeOf(ByVal modeComboBox As ComboBox) As Integer
        ' 0 is Horizontal in both LinearGradientMode and HatchStyle, so an empty choice still
        ' gives a valid mode.
        If modeComboBox.SelectedItem Is Nothing Then Return 0
        Return CInt(modeComboBox.SelectedItem)
    End Function

    Private Sub EventsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EventsMenuItem.Click
        ' Show followed by Activate also brings an Events window that is already open to the
        ' front.
        EventsForm.Show()
        EventsForm.Activate()
    End Sub

    ''' <summary>
    ''' The calendar closes with Yes or No when it has set the Events window's view; Yes asks for
    ''' the same values for every selected day. The Events window applies a view when it loads, so
    ''' an open one closes first, through its own save prompt, and is shown again.
    ''' </summary>
    Private Sub CalendarMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CalendarMenuItem.Click
        Dim open As EventsForm = Application.OpenForms.OfType(Of EventsForm)().FirstOrDefault()
        If open IsNot Nothing Then
            open.Close()
            ' If the Events window did not close, for example because its save prompt was
            ' cancelled, nothing else happens.
            If Not open.IsDisposed Then Return
        End If
        Dim result As DialogResult
        Using dialog As New CalendarDialog()
            result = dialog.ShowDialog(Me)
        End Using
        ' Reopens the Events window when the calendar has set a view. It also reopens when a
        ' window was open before, so closing it is undone even if the calendar was cancelled.
        If result = DialogResult.Yes OrElse result = DialogResult.No OrElse open IsNot Nothing Then
            ' The input form is asked for only when the calendar closed with Yes.
            EventsForm.ShowEventsInputForm = (result = DialogResult.Yes)
            EventsMenuItem.PerformClick()
        End If
    End Sub

    Private Sub StopwatchMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StopwatchMenuItem.Click
        StopwatchForm.Show()
        StopwatchForm.Activate()
    End Sub

    Private Sub TimeZonesMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TimeZonesMenuItem.Click
        TimeZoneForm.Show()
        TimeZoneForm.Activate()
    End Sub

    Private Sub SayDateMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SayDateMenuItem.Click
        ' Without a character the command does nothing.
        If _character IsNot Nothing Then
            Dim now As Date = Clock1.Value
            ' No space is added between the long date and TimeAgent, so TimeAgent brings its own
            ' separator; the sentence ends with a full stop.
            _character.SayDateAndTime(Me, My.Settings.TodayAgent & " " & now.ToLongDateString() & My.Settings.TimeAgent & " " & now.ToShortTimeString() & ".")
        End If
    End Sub

    Private Sub AlwaysOnTopMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AlwaysOnTopMenuItem.Click
        AlwaysOnTop = Not AlwaysOnTop
    End Sub

    Private Sub SendToBackMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SendToBackMenuItem.Click
        Me.SendToBack()
    End Sub

    Private Sub BringToFrontMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BringToFrontMenuItem.Click
        Me.BringToFront()
        ' Activate also gives the clock the focus, so its hotkeys work straight away.
        Me.Activate()
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the command of a hotkey pressed while the clock has the focus; the hotkey ids are the
    ''' ones that the Options dialog's SetValues gives, 100 to 108.
    ''' </summary>
    Private Sub ClockForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' The order matches the commands array in RunHotkey: entry i here runs command i there.
        Dim hotkeys() As Keys = {My.Settings.HotkeySayTime, My.Settings.HotkeyAlwaysOnTop, My.Settings.HotkeySendBack, _
            My.Settings.HotkeyCalendar, My.Settings.HotkeyEvents, My.Settings.HotkeyStopwatch, My.Settings.HotkeyTimeZone, _
            My.Settings.HotkeyOptions, My.Settings.HotkeyToFront}
        ' If two commands share one key, IndexOf finds the first, so the earlier command in this
        ' list wins.
        Dim index As Integer = Array.IndexOf(hotkeys, e.KeyData)
        ' The None test keeps a key event with no key data from matching hotkey entries that are
        ' None.
        If e.KeyData <> Keys.None AndAlso index >= 0 Then
            e.Handled = True
            ' The index is moved up by 100 to give the hotkey id.
            RunHotkey(100 + index)
        End If
    End Sub

    Private Sub RunHotkey(ByVal id As Integer)
        Dim commands() As ToolStripMenuItem = {SayDateMenuItem, AlwaysOnTopMenuItem, SendToBackMenuItem, CalendarMenuItem, _
            EventsMenuItem, StopwatchMenuItem, TimeZonesMenuItem, OptionsMenuItem, BringToFrontMenuItem}
        ' Id 100 runs SayDate and 108 runs BringToFront; an id outside 100 to 108 falls outside
        ' the array.
        commands(id - 100).PerformClick()
    End Sub

#End Region

#Region " Alarms "

    Private Shared Function MinuteOf(ByVal value As Date) As Date
        ' Cuts a time to its whole minute: 9:41:59 becomes 9:41:00.
        Return New Date(value.Year, value.Month, value.Day, value.Hour, value.Minute, 0)
    End Function

    ''' <summary>
    ''' An active event is due when its time less Hours:Minutes falls on the given minute;
    ''' AfterStart events are due at the first new minute once Hours:Minutes have passed since
    ''' the program started.
    ''' </summary>
    Friend Shared Function IsDue(ByVal row As ClockDBDataSet.EventsTBRow, ByVal minute As Date, ByVal startTime As Date) As Boolean
        ' Events that are inactive, or whose Active value is unset, are never due.
        If row.IsActiveNull OrElse Not row.Active Then Return False
        ' The lead time by which the alarm comes before the event: a lead of 1 hour 15 minutes
        ' makes an event at 14:30 due at 13:15.
        Dim ahead As New TimeSpan(row.Hours, row.Minutes, 0)
        ' Alarm holds the name of an AlarmType member; a name that matches no member throws.
        Dim alarm = CType([Enum].Parse(GetType(AlarmType), row.Alarm), AlarmType)
        ' Started at 9:00:30 with a ten-minute lead, MinuteOf gives 9:10 and one minute more makes
        ' 9:11. With no lead the event is due at 9:01, the first new minute.
        If alarm = AlarmType.AfterStart Then Return MinuteOf(startTime + ahead).AddMinutes(1) = minute
        ' Moves the checked minute forward by the lead, so the test below compares against the
        ' event's own time.
        Dim eventTime As Date = minute + ahead
        ' Only the hour and minute of Time count; its date part is ignored.
        If eventTime.Hour <> row.Time.Hour OrElse eventTime.Minute <> row.Time.Minute Then Return False
        Select Case alarm
            Case AlarmType.Once
                ' Compared on the event's date, not the alarm's date: an event at 0:10 with a
                ' 20-minute lead is raised at 23:50 on the day before OnceDate.
                Return eventTime.Date = row.OnceDate.Date
            Case AlarmType.Daily
                Return True
            Case AlarmType.Weekends
                ' Weekends are judged by the event's day, which may differ from the alarm's day
                ' when the lead crosses midnight.
                Return eventTime.DayOfWeek = DayOfWeek.Saturday OrElse eventTime.DayOfWeek = DayOfWeek.Sunday
        End Select
        ' Other types are compared by number with the event's weekday (Sunday 0 to Saturday 6), so
        ' such an event is due only on the day whose number matches.
        Return alarm = eventTime.DayOfWeek
    End Function

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Alarms follow the clock's displayed value, not Date.Now.
        Dim minute As Date = MinuteOf(Clock1.Value)
        ' The check runs once per change of minute and scans the whole table each time. A minute
        ' that passes between two ticks is never checked.
        If minute <> _lastMinute Then
            _lastMinute = minute
            ' When several events are due in the same minute, each is raised, and the last one
            ' that is not an Execute event becomes the alarming event.
            For Each row As ClockDBDataSet.EventsTBRow In ClockDBDataSet.EventsTB.Select()
                If IsDue(row, minute, _startTime) Then RaiseAlarm(row)
            Next
        End If
        ' An alarm not yet acknowledged is raised again every AlarmInterval.
        If AlarmingId <> -1 AndAlso Date.Now >= _nextNotify Then
            ' If the event has been deleted, nothing is raised, and the id stays until something
            ' else changes it.
            Dim row = ClockDBDataSet.EventsTB.FindById(AlarmingId)
            If row IsNot Nothing Then RaiseAlarm(row)
        End If
    End Sub

    Friend Sub RaiseAlarm(ByVal row As ClockDBDataSet.EventsTBRow)
        ' Execute events start their program and return before AlarmingId is set, so they are
        ' never repeated.
        If row.Action = EventType.Execute.ToString() Then
            ' Missing Arguments or Attain values are passed as empty strings.
            ProcessData.Start(row.Information, If(row.IsArgumentsNull, String.Empty, row.Arguments), If(row.IsAttainNull, String.Empty, row.Attain))
            Return
        End If
        AlarmingId = row.Id
        ' The next repeat comes one AlarmInterval from now; Timer1_Tick compares the current time
        ' against this.
        _nextNotify = Date.Now + AlarmInterval
        If _character IsNot Nothing Then
            _character.Show(Me)
            ' The time passed on is OnceDate's date combined with Time's time of day.
            _character.Notify(If(row.IsInformationNull, String.Empty, row.Information), row.OnceDate.Date + row.Time.TimeOfDay, _
                              CType([Enum].Parse(GetType(AlarmType), row.Alarm), AlarmType))
        Else
            ' Without a character, the Events window opens on the alarming event instead.
            ShowAlarmingEvent()
        End If
    End Sub

    Private Sub ShowAlarmingEvent()
        ' The default EventsForm instance is given the view and the id before EventsMenuItem shows
        ' it.
        EventsForm.View = ViewTypes.Alarming
        EventsForm.AlarmingId = AlarmingId
        EventsMenuItem.PerformClick()
    End Sub

    Private Sub _character_AgentCharacterDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _character.AgentCharacterDoubleClick
        ' Double-clicking the character opens the Events window on the event that is still
        ' alarming.
        ShowAlarmingEvent()
    End Sub

#End Region

End Class
