' SKELETON: replaced by the real main window.
Public Class ClockForm
    Inherits Form

    Friend WithEvents Clock1 As New AnalogClock.Clock
    Friend WithEvents ClockDBDataSet As New ClockDBDataSet

    Public Property AlarmInterval As TimeSpan
    Public Property AlwaysOnTop As Boolean
    Public Property BackgroundTime As Boolean
    Public Property BackgroundTimeColor As Color
    Public Property BackgroundTimeFont As Font
    Public Property BackgroundTimeOffset As PointF
    Public Property BigMarkersColor As Color
    Public Property BigMarkersHighlightColor As Color
    Public Property BigMarkersLength As Single
    Public Property BigMarkersRadius As Single
    Public Property BigMarkersStyle As AnalogClock.MarkerStyle
    Public Property BigMarkersView As BigMarkerView
    Public Property BigMarkersVisible As Boolean
    Public Property BigMarkersWidth As Single
    Public Property CenterBrushMode As Integer
    Public Property CenterColor As Color
    Public Property CenterDrawingBrush As DrawingBrush
    Public Property CenterHighlightColor As Color
    Public Property CenterRadius As Single
    Public Property CenterStyle As AnalogClock.CenterStyle
    Public Property ClockImage As Image
    Public Property ClockSize As Integer
    Public Property ClockTransparency As Integer
    Public Property HandsBrushMode As Integer
    Public Property HandsDrawingBrush As DrawingBrush
    Public Property HandsMotion As AnalogClock.HandMotion
    Public Property HandsStyle As AnalogClock.HandStyle
    Public Property HandsTailLength As Single
    Public Property HourColor As Color
    Public Property HourHighlightColor As Color
    Public Property HourLength As Single
    Public Property HourWidth As Single
    Public Property MarkersBrushMode As Integer
    Public Property MarkersDrawingBrush As DrawingBrush
    Public Property MinuteColor As Color
    Public Property MinuteHighlightColor As Color
    Public Property MinuteLength As Single
    Public Property MinuteWidth As Single
    Public Property SecondColor As Color
    Public Property SecondHighlightColor As Color
    Public Property SecondLength As Single
    Public Property SecondWidth As Single
    Public Property SecondHandVisible As Boolean
    Public Property SmallMarkersColor As Color
    Public Property SmallMarkersHighlightColor As Color
    Public Property SmallMarkersLength As Single
    Public Property SmallMarkersRadius As Single
    Public Property SmallMarkersStyle As AnalogClock.MarkerStyle
    Public Property SmallMarkersVisible As Boolean
    Public Property SmallMarkersWidth As Single
    Public Property SymbolsBrushMode As Integer
    Public Property SymbolsColor As Color
    Public Property SymbolsDrawingBrush As DrawingBrush
    Public Property SymbolsFont As Font
    Public Property SymbolsHighlightColor As Color
    Public Property SymbolsOffset As Point
    Public Property SymbolsRadius As Single
    Public Property SymbolsStyle As AnalogClock.SymbolStyle
    Public Property SymbolsUpright As Boolean
    Public Property SymbolsView As SymbolView
    Public Property SymbolsVisible As Boolean
    Public Property ClockImageType As ImageType
    Public Property AlarmingId As Integer
    Public Property Characters As AgentCharacterReadOnlyCollection
    Public Property Character As AgentCharacter

    Public Sub FillDataSet()
    End Sub

End Class
