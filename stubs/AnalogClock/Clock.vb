' Stand-in for the outside AnalogClock library (its Clock control and clock elements), which
' cannot be had here: a small working replacement with only the members the program calls.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace AnalogClock

    Public Enum HandMotion
        Sweep
        Tick
    End Enum

    Public Enum HandStyle
        Regular
        Plain
        Arrow
    End Enum

    Public Enum MarkerStyle
        Regular
        Line
        Roman
        Image
    End Enum

    Public Enum SymbolStyle
        Numeric
        Arabic
        Roman
    End Enum

    Public Enum CenterStyle
        Regular
        Circle
        Pentagon
        Image
    End Enum

    Public Class PaintEventArgs
        Inherits EventArgs
        Private _brush As Brush
        Public Property Brush() As Brush
            Get
                Return _brush
            End Get
            Set(ByVal value As Brush)
                _brush = CType(value.Clone(), Brush)
            End Set
        End Property
    End Class

    Public Delegate Sub PaintEventHandler(ByVal sender As Object, ByVal e As PaintEventArgs)

    Public Class Hand
        Public Property Color As Color
        Public Property Tag As Object
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property Width As Single = 4
        Public Property RelativeRadius As Single = 0.8F
        Public Property TailRelativeRadius As Single
        Public Property Style As HandStyle
        Public Property Motion As HandMotion
    End Class

    Public Class Marker
        Public Property Color As Color
        Public Property Tag As Object
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property Width As Single = 1
        Public Property RelativeRadius As Single = 1
        Public Property RelativeLength As Single = 0.05F
        Public Property Angle As Single
        Public Property Style As MarkerStyle
    End Class

    Public Class Symbol
        Public Property Color As Color
        Public Property Tag As Object
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property RelativeRadius As Single = 0.8F
        Public Property Angle As Single
        Public Property Style As SymbolStyle
        Public Property Font As Font = Control.DefaultFont
        Public Property Offset As Point
        Public Property Upright As Boolean = True
    End Class

    Public Class Center
        Public Property Color As Color
        Public Property Tag As Object
        Public Property Path As New GraphicsPath
        Public Property Visible As Boolean = True
        Public Property RelativeRadius As Single = 0.04F
        Public Property Style As CenterStyle
        Public Property PivotalPoint As PointF
    End Class

    Public Class Clock
        Inherits Control

        Public Event HourHandPainting As PaintEventHandler
        Public Event MinuteHandPainting As PaintEventHandler
        Public Event SecondHandPainting As PaintEventHandler
        Public Event BigMarkerPainting As PaintEventHandler
        Public Event SmallMarkerPainting As PaintEventHandler
        Public Event SymbolPainting As PaintEventHandler
        Public Event CenterPointPainting As PaintEventHandler
        Public Event SymbolsPainted As System.Windows.Forms.PaintEventHandler

        Public Property UtcOffset As TimeSpan = TimeZoneInfo.Local.GetUtcOffset(Date.Now)
        Public ReadOnly Property HourHand As New Hand
        Public ReadOnly Property MinuteHand As New Hand
        Public ReadOnly Property SecondHand As New Hand
        Public ReadOnly Property CenterPoint As New Center
        Public ReadOnly Property BigMarkers As New Collection(Of Marker)
        Public ReadOnly Property SmallMarkers As New Collection(Of Marker)
        Public ReadOnly Property Symbols As New Collection(Of Symbol)

        Public ReadOnly Property Value() As Date
            Get
                Return Date.UtcNow.Add(UtcOffset)
            End Get
        End Property

        Public ReadOnly Property Radius() As Single
            Get
                Return Math.Min(Width, Height) / 2.0F
            End Get
        End Property

        Public ReadOnly Property Initialized() As Boolean
            Get
                Return BigMarkers.Count > 0
            End Get
        End Property
    End Class

End Namespace
