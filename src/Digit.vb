' Draws one seven-segment digit onto a host control by filling GraphicsPath segments from its
' Paint event. The top segment serves as a template: the other six segments are copied from it and
' moved by rotations and translations, and the two lower side segments are copied from the upper
' side ones. Changes to location, height, segment width or gap call UpdatePaths and repaint the
' whole host, while changes to value, color or visibility repaint only the area held in _bounds.
' Each setter repaints at once through Update before raising its change event, and Dispose
' releases the paths and brush and detaches from the host.
Option Strict On

Imports System.Drawing.Drawing2D

''' <summary>
''' Represents a single seven-segment display digit (0..9).
''' </summary>
Partial Public Class Digit
    Implements IDisposable

    Public Event LocationChanged As EventHandler
    Public Event HeightChanged As EventHandler
    Public Event ElementsWidthChanged As EventHandler
    Public Event ValueChanged As EventHandler
    Public Event ElementsGapChanged As EventHandler
    Public Event ColorChanged As EventHandler
    Public Event VisibleChanged As EventHandler

    ''' <summary>
    ''' Declared WithEvents so that _owner_Paint stays attached to whatever control this field
    ''' holds; assigning Nothing detaches it.
    ''' </summary>
    Private WithEvents _owner As Control
    Private _location As Point
    Private _height As Single
    Private _elementsWidth As Single
    Private _value As Integer
    Private _elementsGap As Single
    Private _color As Color
    Private _id As String
    ''' <summary>
    ''' Each segment keeps one GraphicsPath for the object's lifetime; the Set methods clear it with
    ''' Reset and refill it rather than replacing the object.
    ''' </summary>
    Private _top As GraphicsPath = New GraphicsPath
    Private _topRight As GraphicsPath = New GraphicsPath
    Private _topLeft As GraphicsPath = New GraphicsPath
    Private _middle As GraphicsPath = New GraphicsPath
    Private _bottomRight As GraphicsPath = New GraphicsPath
    Private _bottomLeft As GraphicsPath = New GraphicsPath
    Private _bottom As GraphicsPath = New GraphicsPath
    Private _bounds As Rectangle
    ''' <summary>
    ''' Created from _color and swapped for a new SolidBrush whenever Color changes, so it always
    ''' matches _color.
    ''' </summary>
    Private _brush As Brush
    Private _visible As Boolean

    Public Property Visible() As Boolean
        Get
            Return _visible
        End Get
        Set(ByVal value As Boolean)
            ' Setting the same value does nothing, so no repaint and no event happen.
            If _visible <> value Then
                _visible = value
                If _owner IsNot Nothing Then
                    ' Only the digit's own area is invalidated, and Update paints it synchronously
                    ' before VisibleChanged is raised.
                    _owner.Invalidate(_bounds)
                    _owner.Update()
                End If
                OnVisibleChanged(New EventArgs)
            End If
        End Set
    End Property

    Public Property Location() As Point
        Get
            Return _location
        End Get
        Set(ByVal value As Point)
            If _location <> value Then
                _location = value
                ' A move changes the geometry, so the whole host is invalidated: both the old and
                ' the new areas must be repainted.
                UpdatePaths()
                If _owner IsNot Nothing Then
                    _owner.Invalidate(False)
                    _owner.Update()
                End If
                OnLocationChanged(New EventArgs)
            End If
        End Set
    End Property

    Public Property Color() As Color
        Get
            Return _color
        End Get
        Set(ByVal value As Color)
            If _color <> value Then
                _color = value
                ' The old brush is disposed before it is replaced. A reference taken earlier
                ' through the Brush property becomes unusable after any color change.
                _brush.Dispose()
                _brush = New SolidBrush(value)
                If _owner IsNot Nothing Then
                    _owner.Invalidate(_bounds)
                    _owner.Update()
                End If
                OnColorChanged(New EventArgs)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the live brush owned by this digit rather than a copy; it is disposed on color
    ''' change and in Dispose.
    ''' </summary>
    Public ReadOnly Property Brush() As Brush
        Get
            Return _brush
        End Get
    End Property

    Public Property Height() As Single
        Get
            Return _height
        End Get
        Set(ByVal value As Single)
            ' Height, ElementsWidth and ElementsGap follow the same pattern as Location: rebuild
            ' the paths, repaint the whole host, then raise the event.
            If _height <> value Then
                _height = value
                UpdatePaths()
                If _owner IsNot Nothing Then
                    _owner.Invalidate(False)
                    _owner.Update()
                End If
                OnHeightChanged(New EventArgs)
            End If
        End Set
    End Property

    Public Property ElementsWidth() As Single
        Get
            Return _elementsWidth
        End Get
        Set(ByVal value As Single)
            If _elementsWidth <> value Then
                _elementsWidth = value
                UpdatePaths()
                If _owner IsNot Nothing Then
                    _owner.Invalidate(False)
                    _owner.Update()
                End If
                OnElementsWidthChanged(New EventArgs)
            End If
        End Set
    End Property

    Public Property ElementsGap() As Single
        Get
            Return _elementsGap
        End Get
        Set(ByVal value As Single)
            If _elementsGap <> value Then
                _elementsGap = value
                UpdatePaths()
                If _owner IsNot Nothing Then
                    _owner.Invalidate(False)
                    _owner.Update()
                End If
                OnElementsGapChanged(New EventArgs)
            End If
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            ' An equal value returns early, before the range check runs. Any other value outside
            ' 0..9 throws and leaves the shown digit unchanged.
            If _value <> value Then
                If value >= 0 AndAlso value <= 9 Then
                    _value = value
                    If _owner IsNot Nothing Then
                        _owner.Invalidate(_bounds)
                        _owner.Update()
                    End If
                    OnValueChanged(New EventArgs)
                Else
                    Throw New ArgumentOutOfRangeException("value", value, "The value must be in the range 0 to 9")
                End If
            End If
        End Set
    End Property

    Public ReadOnly Property Bounds() As Rectangle
        Get
            Return _bounds
        End Get
    End Property

    Public ReadOnly Property Id() As String
        Get
            Return _id
        End Get
    End Property

    Public Sub New(ByVal owner As Control, ByVal id As String, ByVal col As Color, ByVal location As Point, _
                   ByVal height As Single, ByVal elementsWidth As Single, ByVal elementsGap As Single)
        ' Delegates with visible set to True.
        Me.New(owner, id, col, location, height, elementsWidth, elementsGap, True)
    End Sub

    ''' <summary>
    ''' <para>Creates a new seven-segment display digit with the given ID, color, location and size.</para>
    ''' </summary>
    ''' <param name="owner">The display the digit will be drawn to. The display will refresh automatically when the digit changes.</param>
    ''' <param name="id">The id of the digit, it can be used to identify a digit in the digits collection.</param>
    ''' <param name="col">The fill color of the digit.</param>
    ''' <param name="location">The location of the digit relative to the upper-left corner of the display.</param>
    ''' <param name="height">The height of the digit.</param>
    ''' <param name="elementsWidth">The width of the digit lines (segments).</param>
    ''' <param name="elementsGap">The gap between different digit segments.</param>
    ''' <param name="visible">Determines if the digit should be visible when created.</param>
    Public Sub New(ByVal owner As Control, ByVal id As String, ByVal col As Color, ByVal location As Point, _
                   ByVal height As Single, ByVal elementsWidth As Single, ByVal elementsGap As Single, ByVal visible As Boolean)
        ' Fields are assigned directly, so construction raises no change events and does not
        ' invalidate the host.
        _owner = owner
        _id = id
        _color = col
        _location = location
        _height = height
        _elementsWidth = elementsWidth
        _elementsGap = elementsGap
        ' The brush must exist before the first paint, and UpdatePaths runs last because it needs
        ' location, height, width and gap already set.
        _brush = New SolidBrush(col)
        _visible = visible
        UpdatePaths()
    End Sub

    ''' <summary>
    ''' Copies _top, then rotates it -90 degrees around the top path's point at index 2. Translate
    ''' is prepended by default, so the gap offset is applied in the unrotated frame, before the
    ''' rotation.
    ''' </summary>
    Private Sub SetTopRight()
        _topRight.Reset()
        _topRight.AddPath(_top, False)
        ' PathPoints returns a copy of the points, and index 2 assumes _top already holds at least
        ' three points, so _top must be built before this runs.
        Dim rotationCenter As PointF = _top.PathPoints(2)
        Dim matrix As New Matrix
        matrix.RotateAt(-90, rotationCenter)
        matrix.Translate(-_elementsGap, _elementsGap)
        _topRight.Transform(matrix)
        matrix.Dispose()
    End Sub

    ''' <summary>
    ''' Mirrors SetTopRight: it rotates +90 degrees around the top path's point at index 5 and
    ''' shifts by the gap in the opposite horizontal direction.
    ''' </summary>
    Private Sub SetTopLeft()
        _topLeft.Reset()
        _topLeft.AddPath(_top, False)
        Dim rotationCenter As PointF = _top.PathPoints(5)
        Dim matrix As New Matrix
        matrix.RotateAt(90, rotationCenter)
        matrix.Translate(_elementsGap, _elementsGap)
        _topLeft.Transform(matrix)
        matrix.Dispose()
    End Sub

    ''' <summary>
    ''' Drops a copy of _top by (height − width) / 2. For example, height 40 and width 6 give 17,
    ''' halfway between the top and bottom segments.
    ''' </summary>
    Private Sub SetMiddle()
        _middle.Reset()
        _middle.AddPath(_top, False)
        Dim matrix As New Matrix
        matrix.Translate(0, (_height - _elementsWidth) / 2)
        _middle.Transform(matrix)
        matrix.Dispose()
    End Sub

    ''' <summary>
    ''' Reads _topLeft, so SetTopLeft must run first in the same rebuild, or the bottom-left segment
    ''' would copy stale geometry.
    ''' </summary>
    Private Sub SetBottomLeft()
        _bottomLeft.Reset()
        _bottomLeft.AddPath(_topLeft, False)
        ' The vertical span between points 2 and 5 of the rotated segment is its length. Adding
        ' two gaps places the copy directly below it; for example, a span of 15 and a gap of 2
        ' shift it by 19.
        Dim translateDistance As Single = _topLeft.PathPoints(2).Y - _topLeft.PathPoints(5).Y
        Dim matrix As New Matrix
        matrix.Translate(0, translateDistance + 2 * _elementsGap)
        _bottomLeft.Transform(matrix)
        matrix.Dispose()
    End Sub

    ''' <summary>
    ''' Depends on _topRight in the same way that SetBottomLeft depends on _topLeft. The point
    ''' indices are swapped because the rotation went the other way.
    ''' </summary>
    Private Sub SetBottomRight()
        _bottomRight.Reset()
        _bottomRight.AddPath(_topRight, False)
        Dim translateDistance As Single = _topRight.PathPoints(5).Y - _topRight.PathPoints(2).Y
        Dim matrix As New Matrix
        matrix.Translate(0, translateDistance + 2 * _elementsGap)
        _bottomRight.Transform(matrix)
        matrix.Dispose()
    End Sub

    Private Sub SetBottom()
        _bottom.Reset()
        _bottom.AddPath(_top, False)
        Dim matrix As New Matrix
        ' Moves a copy of _top down by height − width. For example, height 40 and width 6 give 34,
        ' so the bottom segment's lower edge lies one full height below the top segment's upper
        ' edge.
        matrix.Translate(0, _height - _elementsWidth)
        _bottom.Transform(matrix)
        matrix.Dispose()
    End Sub

    ''' <summary>
    ''' Each protected overridable On method raises its event, and derived classes can override it
    ''' to react before or instead of the handlers.
    ''' </summary>
    Protected Overridable Sub OnLocationChanged(ByVal e As EventArgs)
        RaiseEvent LocationChanged(Me, e)
    End Sub

    Protected Overridable Sub OnHeightChanged(ByVal e As EventArgs)
        RaiseEvent HeightChanged(Me, e)
    End Sub

    Protected Overridable Sub OnElementsWidthChanged(ByVal e As EventArgs)
        RaiseEvent ElementsWidthChanged(Me, e)
    End Sub

    Protected Overridable Sub OnValueChanged(ByVal e As EventArgs)
        RaiseEvent ValueChanged(Me, e)
    End Sub

    Protected Overridable Sub OnElementsGapChanged(ByVal e As EventArgs)
        RaiseEvent ElementsGapChanged(Me, e)
    End Sub

    Protected Overridable Sub OnColorChanged(ByVal e As EventArgs)
        RaiseEvent ColorChanged(Me, e)
    End Sub

    Protected Overridable Sub OnVisibleChanged(ByVal e As EventArgs)
        RaiseEvent VisibleChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Runs on every Paint of the host, including repaints caused by other digits, so a hidden
    ''' digit must be skipped here. Fill order does not matter because segments of one color do not
    ''' overlap.
    ''' </summary>
    Private Sub _owner_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles _owner.Paint
        If _visible Then
            ' Value can only hold 0..9 because the setter rejects anything else, and the field
            ' starts at 0, so a new digit shows 0.
            Select Case _value
                ' Each case fills the segments of that numeral; for example, 1 fills only the two
                ' right-hand segments and 8 fills all seven.
                Case 0
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _bottomLeft)
                    e.Graphics.FillPath(_brush, _bottom)
                    e.Graphics.FillPath(_brush, _bottomRight)
                    e.Graphics.FillPath(_brush, _topLeft)
                Case 1
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _bottomRight)
                Case 2
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _middle)
                    e.Graphics.FillPath(_brush, _bottomLeft)
                    e.Graphics.FillPath(_brush, _bottom)
                Case 3
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _middle)
                    e.Graphics.FillPath(_brush, _bottomRight)
                    e.Graphics.FillPath(_brush, _bottom)
                Case 4
                    e.Graphics.FillPath(_brush, _topLeft)
                    e.Graphics.FillPath(_brush, _middle)
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _bottomRight)
                Case 5
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topLeft)
                    e.Graphics.FillPath(_brush, _middle)
                    e.Graphics.FillPath(_brush, _bottomRight)
                    e.Graphics.FillPath(_brush, _bottom)
                Case 6
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topLeft)
                    e.Graphics.FillPath(_brush, _bottomLeft)
                    e.Graphics.FillPath(_brush, _bottom)
                    e.Graphics.FillPath(_brush, _bottomRight)
                    e.Graphics.FillPath(_brush, _middle)
                Case 7
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _bottomRight)
                Case 8
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _bottomLeft)
                    e.Graphics.FillPath(_brush, _bottom)
                    e.Graphics.FillPath(_brush, _bottomRight)
                    e.Graphics.FillPath(_brush, _topLeft)
                    e.Graphics.FillPath(_brush, _middle)
                Case 9
                    e.Graphics.FillPath(_brush, _top)
                    e.Graphics.FillPath(_brush, _topRight)
                    e.Graphics.FillPath(_brush, _bottom)
                    e.Graphics.FillPath(_brush, _bottomRight)
                    e.Graphics.FillPath(_brush, _topLeft)
                    e.Graphics.FillPath(_brush, _middle)
            End Select
        End If
    End Sub

#Region " IDisposable Support "
    ' Detect redundant calls
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The paths and the brush are released, and the owner let go, only when disposing is True,
        ' which happens through Dispose(). The flag makes any later call do nothing.
        If Not Me.disposedValue Then
            ' The brush is the current one only; brushes replaced by color changes were already
            ' disposed in the Color setter.
            If disposing Then
                _top.Dispose()
                _topRight.Dispose()
                _topLeft.Dispose()
                _middle.Dispose()
                _bottomRight.Dispose()
                _bottomLeft.Dispose()
                _bottom.Dispose()
                _brush.Dispose()
                ' Detaches the Paint handler, so the owner no longer fills what was released.
                _owner = Nothing
            End If
        End If
        ' The flag is set on every call, so a second Dispose call skips the release and does not
        ' dispose the same objects twice.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Tells the garbage collector that no finalization is needed, since the cleanup has
        ' already run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
