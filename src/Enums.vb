''' <summary>
''' Declares the option sets other code uses for clock marker and symbol layouts, short or long time
''' display, alarm recurrence, brush styles, event kinds and images. BigMarkerView has one more
''' member than SymbolView, Mix.
''' </summary>
Public Enum BigMarkerView
    All
    Cross
    TopOnly
    TopBottom
    Odds
    Evens
    Mix
End Enum

Public Enum SymbolView
    All
    Cross
    TopOnly
    TopBottom
    Odds
    Evens
End Enum

Public Enum TimeFormat
    ShortTime
    LongTime
End Enum

Public Enum AlarmType
    Sundays
    Mondays
    Tuesdays
    Wednesdays
    Thursdays
    Fridays
    Saturdays
    Once
    Daily
    Weekends
    AfterStart
End Enum

Public Enum DrawingBrush
    Solid
    Gradient
    Linear
    Hatch
End Enum

Public Enum EventFilter
    Notify
    Execute
    All
End Enum

Public Enum EventType
    Notify
    Execute
End Enum

Public Enum ImageType
    Custom
    PlainAM
    DishAM
    PlainUS
    DishUS
    PlainRU
    DishRU
    PlainCA
    DishCA
    PlainUK
    DishUK
    BadgeBlue
    BadgeGreen
    BadgePurple
    BadgeYellow
    DishGold
    DishGray
    DishPink
    DishBlue
    DishYellow
End Enum

''' <summary>
''' Values are distinct powers of two, so they combine bitwise: Alarming Or ViewOrEdit gives 5, and
''' None (0) means no flag is set.
''' </summary>
<Flags()> _
Public Enum ViewTypes
    None = 0
    Alarming = 1
    Add = 2
    ViewOrEdit = 4
End Enum
