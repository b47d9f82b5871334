' Stand-in for the outside AnalogClock library (its Clock control and clock elements), which
' cannot be had here: a small working replacement with only the members the program calls.
' The elements themselves are in Elements.vb.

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
                ' The caller disposes its brush right after, so a copy is kept and the old one freed.
                Dim copy As Brush = CType(value.Clone(), Brush)
                If _brush IsNot Nothing Then _brush.Dispose()
                _brush = copy
            End Set
        End Property
    End Class

    Public Delegate Sub PaintEventHandler(ByVal sender As Object, ByVal e As PaintEventArgs)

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

        ' Repaints often enough for a sweeping second hand; a ticking one moves once a second.
        Private WithEvents _timer As New System.Windows.Forms.Timer With {.Interval = 100}

        ''' <summary>
        ''' Creates the elements: minute i (0 at twelve, then clockwise) sits at angle 90 - 6 * i,
        ''' kept within 0..359. Every fifth minute has a big marker and a symbol, the others a small
        ''' marker, so BigMarkers(i) and Symbols(i) share an angle.
        ''' </summary>
        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackgroundImageLayout = ImageLayout.Stretch
            HourHand.Width = 4
            HourHand.RelativeRadius = 0.6F
            MinuteHand.Width = 3
            MinuteHand.RelativeRadius = 0.8F
            SecondHand.Width = 1
            SecondHand.RelativeRadius = 0.9F
            For i As Integer = 0 To 59
                Dim angle As Single = (450 - 6 * i) Mod 360
                If i Mod 5 = 0 Then
                    BigMarkers.Add(New Marker With {.Angle = angle, .Width = 3, .RelativeLength = 0.08F})
                    Symbols.Add(New Symbol With {.Angle = angle})
                Else
                    SmallMarkers.Add(New Marker With {.Angle = angle})
                End If
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            _timer.Start()
        End Sub

        Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
            _timer.Stop()
            MyBase.OnHandleDestroyed(e)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub _timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            Invalidate()
        End Sub

        ''' <summary>
        ''' The background (image stretched) is painted by the base control; then markers,
        ''' symbols, SymbolsPainted, hands and centre, in that order.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim pivot As New PointF(Width / 2.0F, Height / 2.0F)
            CenterPoint.PivotalPoint = pivot

            For Each marker As Marker In SmallMarkers
                If marker.Visible Then
                    marker.Build(pivot, Radius)
                    Fill(g, marker, marker.Path, marker.Color, Sub(s, a) RaiseEvent SmallMarkerPainting(s, a))
                End If
            Next
            For Each marker As Marker In BigMarkers
                If marker.Visible Then
                    marker.Build(pivot, Radius)
                    Fill(g, marker, marker.Path, marker.Color, Sub(s, a) RaiseEvent BigMarkerPainting(s, a))
                End If
            Next
            For Each symbol As Symbol In Symbols
                If symbol.Visible Then
                    symbol.Build(pivot, Radius, g.DpiY)
                    Fill(g, symbol, symbol.Path, symbol.Color, Sub(s, a) RaiseEvent SymbolPainting(s, a))
                End If
            Next
            RaiseEvent SymbolsPainted(Me, e)

            ' Angles run counter-clockwise from three o'clock, so twelve is 90.
            Dim now As Date = Value
            If HourHand.Visible Then
                HourHand.Build(pivot, Radius, CSng(90 - 30 * (now.Hour Mod 12 + now.Minute / 60 + Seconds(now, HourHand) / 3600)))
                Fill(g, HourHand, HourHand.Path, HourHand.Color, Sub(s, a) RaiseEvent HourHandPainting(s, a))
            End If
            If MinuteHand.Visible Then
                MinuteHand.Build(pivot, Radius, CSng(90 - 6 * (now.Minute + Seconds(now, MinuteHand) / 60)))
                Fill(g, MinuteHand, MinuteHand.Path, MinuteHand.Color, Sub(s, a) RaiseEvent MinuteHandPainting(s, a))
            End If
            If SecondHand.Visible Then
                SecondHand.Build(pivot, Radius, CSng(90 - 6 * Seconds(now, SecondHand)))
                Fill(g, SecondHand, SecondHand.Path, SecondHand.Color, Sub(s, a) RaiseEvent SecondHandPainting(s, a))
            End If
            If CenterPoint.Visible Then
                CenterPoint.Build(Radius)
                Fill(g, CenterPoint, CenterPoint.Path, CenterPoint.Color, Sub(s, a) RaiseEvent CenterPointPainting(s, a))
            End If
        End Sub

        ' A sweeping hand counts the milliseconds too, a ticking one whole seconds only.
        Private Shared Function Seconds(ByVal now As Date, ByVal hand As Hand) As Double
            If hand.Motion = HandMotion.Sweep Then Return now.Second + now.Millisecond / 1000.0
            Return now.Second
        End Function

        ''' <summary>
        ''' Offers the element a solid brush of its colour through its Painting event, then fills
        ''' its path with whatever brush the handlers left.
        ''' </summary>
        Private Sub Fill(ByVal g As Graphics, ByVal element As Object, ByVal path As GraphicsPath, ByVal color As Color,
                         ByVal raise As Action(Of Object, PaintEventArgs))
            Dim args As New PaintEventArgs
            Using brush As New SolidBrush(color)
                args.Brush = brush
            End Using
            raise(element, args)
            g.FillPath(args.Brush, path)
            args.Brush.Dispose()
        End Sub
    End Class

End Namespace
